' Stand-in for the media engine behind the builder's media object (runMd). There is no sound
' device here: the player reads a WAV file's length from its header, its position advances with
' the clock while it plays, and the volume is only kept.
Imports System.IO
Imports System.Text

Public Class runMd
    Inherits Control
    Public MyObj As Object
    Public ReadOnly Props As runMdProps
    Public Event Created As MyEvents.CreatedEventHandler

    Public Sub New()
        Props = New runMdProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub
End Class

''' <summary>Positions are in milliseconds.</summary>
Public Class runMdProps
    Inherits ControlProps
    Private fileValue As String = ""
    ' The length, and the position at which the clock last started.
    Private total, from As Double
    Private ReadOnly clock As New Diagnostics.Stopwatch

    Public Sub New(c As Control)
        MyBase.New(c)
    End Sub

    ''' <summary>The file to play: it is opened stopped at its start.</summary>
    Public Property Filenameplayed As String
        Get
            Return fileValue
        End Get
        Set(v As String)
            fileValue = v
            total = WavLength(v)
            from = 0
            clock.Reset()
        End Set
    End Property

    ''' <summary>Where the playing is, within 0 and Totalposition; setting it seeks.</summary>
    Public Property Playposition As String
        Get
            Return CStr(Math.Round(Position))
        End Get
        Set(v As String)
            from = Math.Max(0, Math.Min(total, ToDouble(v)))
            If clock.IsRunning Then clock.Restart() Else clock.Reset()
        End Set
    End Property

    Public ReadOnly Property Totalposition As String
        Get
            Return CStr(Math.Round(total))
        End Get
    End Property

    ''' <summary>The position as minutes and seconds, such as "01:05".</summary>
    Public ReadOnly Property Playtime As String
        Get
            Return TimeSpan.FromMilliseconds(Position).ToString("mm\:ss")
        End Get
    End Property

    ''' <summary>0 to 1000.</summary>
    Public Property Volume As String = "1000"

    Public Sub Playmovie()
        If fileValue <> "" Then clock.Start()
    End Sub

    Public Sub Pausemovie()
        from = Position
        clock.Reset()
    End Sub

    Public Sub Stopmovie()
        from = 0
        clock.Reset()
    End Sub

    Public Sub Refresh()
        c.Refresh()
    End Sub

    Private ReadOnly Property Position As Double
        Get
            Return Math.Min(total, from + clock.ElapsedMilliseconds)
        End Get
    End Property

    ''' <summary>A WAV file's length from its header: the data's size over the bytes per second; 0 for any other file.</summary>
    Private Shared Function WavLength(file As String) As Double
        Try
            Using r As New BinaryReader(IO.File.OpenRead(FullPath(file)))
                If Id(r) <> "RIFF" Then Return 0
                r.ReadInt32()
                If Id(r) <> "WAVE" Then Return 0
                Dim bytesPerSecond As Integer
                Do
                    Dim chunk As String = Id(r)
                    Dim size As Integer = r.ReadInt32()
                    If chunk = "data" Then Return If(bytesPerSecond > 0, size * 1000.0 / bytesPerSecond, 0)
                    Dim body As Byte() = r.ReadBytes(size + (size And 1))
                    If chunk = "fmt " Then bytesPerSecond = BitConverter.ToInt32(body, 8)
                Loop
            End Using
        Catch ex As IOException
            Return 0
        End Try
    End Function

    Private Shared Function Id(r As BinaryReader) As String
        Return Encoding.ASCII.GetString(r.ReadBytes(4))
    End Function
End Class
