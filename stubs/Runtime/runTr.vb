' Stand-in for the builder's run-time library: a trial period (runTr). Its start is kept on this
' machine in a file of the run-time; activation is the licence server's answer for Iduser.
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography

Public Class runTr
    Inherits RunComponent
    Public ReadOnly Props As runTrProps
    Public Event Activationfailed As EventHandler
    Public Event Activationsuccessul As EventHandler

    Public Sub New()
        Props = New runTrProps(Me)
    End Sub

    Friend Sub RaiseActivation(activated As Boolean)
        If activated Then
            RaiseEvent Activationsuccessul(Me, EventArgs.Empty)
        Else
            RaiseEvent Activationfailed(Me, EventArgs.Empty)
        End If
    End Sub
End Class

Public Class runTrProps
    Inherits ComponentProps
    Private ReadOnly tr As runTr
    Private activated As Boolean
    Private answer As String = ""

    Public Sub New(tr As runTr)
        Me.tr = tr
    End Sub

    ''' <summary>The length of the trial period in days.</summary>
    Public Property Trialdays As String = "30"

    ''' <summary>Starts the trial period on this machine; a period once started keeps its start.</summary>
    Public Sub Trialstart()
        If Not File.Exists(StoreFile) Then Store(Today, Today)
    End Sub

    ''' <summary>"No", or the day the trial period started.</summary>
    Public ReadOnly Property Trialstarted As String
        Get
            If Not File.Exists(StoreFile) Then Return "No"
            Return Stored()(0).ToShortDateString()
        End Get
    End Property

    ''' <summary>
    ''' The days left, counted from the start to today; a day earlier than the latest one seen
    ''' (a clock set back) counts as that latest day.
    ''' </summary>
    Public ReadOnly Property Daysleft As String
        Get
            Dim days As Integer = CInt(ToDouble(Trialdays))
            If File.Exists(StoreFile) Then
                Dim d As Date() = Stored()
                If Today > d(1) Then Store(d(0), Today) : d(1) = Today
                days -= (d(1) - d(0)).Days
            End If
            Return CStr(Math.Max(0, days))
        End Get
    End Property

    ''' <summary>The id of this user on this machine, which the licence server activates.</summary>
    Public ReadOnly Property Iduser As String
        Get
            Using sha As SHA1 = SHA1.Create()
                Dim who As Byte() = System.Text.Encoding.UTF8.GetBytes(Environment.UserName & "@" & Environment.MachineName)
                Return BitConverter.ToString(sha.ComputeHash(who), 0, 8)
            End Using
        End Get
    End Property

    Public ReadOnly Property Activation As String
        Get
            Return YesNo(activated)
        End Get
    End Property

    ''' <summary>Cancels this machine's activation; the licence server then decides it anew for Iduser.</summary>
    Public Sub Activationcancel()
        activated = LicenceServer.Activates(Iduser)
        answer = If(activated, "", "The licence server refused the activation")
        tr.RaiseActivation(activated)
    End Sub

    Public ReadOnly Property Remark As String
        Get
            If Trialstarted <> "No" AndAlso Daysleft = "0" Then Return "The trial period is over"
            Return answer
        End Get
    End Property

    ''' <summary>The run-time's file for this trial: its start and the latest day seen.</summary>
    Private ReadOnly Property StoreFile As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData),
                                "Runtime", "Trial periods", RunProj.UniqName(tr))
        End Get
    End Property

    Private Function Stored() As Date()
        Return File.ReadAllLines(StoreFile).Select(Function(l) Date.ParseExact(l, "yyyy-MM-dd", CultureInfo.InvariantCulture)).ToArray()
    End Function

    Private Sub Store(start As Date, seen As Date)
        Directory.CreateDirectory(Path.GetDirectoryName(StoreFile))
        File.WriteAllLines(StoreFile, {start.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture), seen.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)})
    End Sub
End Class
