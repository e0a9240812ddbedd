' Stand-in for the builder's run-time library: the project and the functions the generated code
' calls bare (RunProj, perevesti, trans, DaOrNet, returnBoolean, ToDouble, ReDims, ...).
Imports System.Dynamic
Imports System.Globalization
Imports System.IO

Public Module peremens
    Public RunProj As New Project
    ''' <summary>The prefix of the names under which an event's parameters are kept.</summary>
    Public MyZnak As String = "#"

    ' The builder's own Russian words and the English ones the code compares with.
    Private ReadOnly Words As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"Да", "Yes"}, {"Нет", "No"}, {"Ничего", "Nothing"}}

    Public Function perevesti(s As String, Optional b As Boolean = False) As String
        Dim english As String = Nothing
        If s IsNot Nothing AndAlso Words.TryGetValue(s, english) Then Return english
        Return s
    End Function

    Public Function trans(s As String, Optional b1 As Boolean = False, Optional b2 As Boolean = False,
                          Optional b3 As Boolean = False, Optional b4 As Boolean = False) As String
        Return perevesti(s)
    End Function

    Public Function DaOrNet(s As Object) As Boolean
        Return UCase(perevesti(CStr(s))) = "YES"
    End Function

    Public Function returnBoolean(b As Object) As Boolean
        If TypeOf b Is Boolean Then Return CBool(b)
        Return String.Equals(CStr(b), "True", StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>A number from text with "," or "." as decimal point; "" and other text is 0.</summary>
    Public Function ToDouble(s As Object) As Double
        If TypeOf s Is Double Then Return CDbl(s)
        Dim t As String = Trim(CStr(s)).Replace(",", ".")
        Dim d As Double
        If Double.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
        Return Val(t)
    End Function

    ''' <summary>Grows the array by one slot at the end.</summary>
    Public Sub ReDims(ByRef a As Forms(), x As Integer, y As Integer)
        If a Is Nothing Then a = New Forms(0) {} Else ReDim Preserve a(a.Length)
    End Sub

    Public Sub ReDimsO(ByRef a As Object, x As Integer, y As Integer)
        Dim arr As Object() = TryCast(a, Object())
        If arr Is Nothing Then arr = New Object(0) {} Else ReDim Preserve arr(arr.Length)
        a = arr
    End Sub

    ''' <summary>Applies the text box's AllowInput to a typed key; True means the key is refused.</summary>
    Public Function TextBoxAllow(sender As Object, e As KeyPressEventArgs) As Boolean
        If Char.IsControl(e.KeyChar) Then Return False
        Select Case UCase(CStr(sender.Props.AllowInput))
            Case "ONLY DIGITS" : Return Not Char.IsDigit(e.KeyChar)
            Case Else : Return False
        End Select
    End Function
End Module

''' <summary>The running program: its forms and the lookup of objects by unique name.</summary>
Public Class Project
    Public isINITIALIZATED As Boolean
    ''' <summary>The program's folder, ending with a separator.</summary>
    Public pPath As String = AppDomain.CurrentDomain.BaseDirectory
    Public iPathShort As String
    Public iPath As String
    ''' <summary>The program's arguments, as its Main receives them.</summary>
    Public Arguments As String() = {}
    Public f As Forms()
    Private all As New List(Of Object)
    ' The objects under the unique names they had when collected, which a look-up tries first: a
    ' name made by late binding for every object on every look-up is slow under Mono.
    Private known As New Dictionary(Of String, List(Of Object))(StringComparer.OrdinalIgnoreCase)

    ''' <summary>Collects every form in f and the objects each one holds.</summary>
    Public Sub GetAllObjects()
        all.Clear()
        known.Clear()
        For Each form As Forms In f
            For Each d As Object In form.MyObjs
                If d IsNot Nothing AndAlso Not all.Contains(d.obj) Then all.Add(d.obj)
            Next
        Next
        For Each o As Object In all
            Dim name As String = UniqName(o)
            If Not known.ContainsKey(name) Then known(name) = New List(Of Object)
            known(name).Add(o)
        Next
    End Sub

    ''' <summary>
    ''' The object named "Form.Object", or "Form.Object[i]" by its Index; Nothing if none.
    ''' "Form.Object[All]" stands for every object of that name.
    ''' </summary>
    Public Function GetObjFromUniqName(name As String) As Object
        Dim index As String = Nothing
        Dim open As Integer = name.LastIndexOf("["c)
        If open > 0 AndAlso name.EndsWith("]") Then
            index = name.Substring(open + 1, name.Length - open - 2)
            name = name.Substring(0, open)
        End If
        If String.Equals(index, "All", StringComparison.OrdinalIgnoreCase) Then
            Return New AllObjects(all.Where(Function(o) String.Equals(UniqName(o), name, StringComparison.OrdinalIgnoreCase)).ToList())
        End If
        Dim named As List(Of Object) = Nothing
        For Each o As Object In If(known.TryGetValue(name, named), named.Concat(all), all)
            If String.Equals(UniqName(o), name, StringComparison.OrdinalIgnoreCase) AndAlso
               (index Is Nothing OrElse CStr(o.Props.Index) = index) Then Return o
        Next
        Return Nothing
    End Function

    ''' <summary>"Form name.Object name" of a wrapper.</summary>
    Friend Function UniqName(o As Object) As String
        Return o.MyObj.MyForm.obj.Props.Name & "." & o.Props.Name
    End Function
End Class

''' <summary>All objects of one name ("Form.Object[All]"): a property set on its Props is set on each one's.</summary>
Public Class AllObjects
    Public ReadOnly Props As AllProps

    Public Sub New(objects As List(Of Object))
        Props = New AllProps(objects)
    End Sub
End Class

Public Class AllProps
    Inherits DynamicObject
    Private ReadOnly objects As List(Of Object)

    Public Sub New(objects As List(Of Object))
        Me.objects = objects
    End Sub

    Public Overrides Function TrySetMember(binder As SetMemberBinder, value As Object) As Boolean
        For Each o As Object In objects
            CallByName(o.Props, binder.Name, CallType.Let, value)
        Next
        Return True
    End Function
End Class
