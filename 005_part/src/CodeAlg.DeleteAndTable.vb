' Handles three events on a window's controls: a delete tool, a table resize, and a table cell
' double-click. Each handler reaches controls by looking them up with GetObjFromUniqName. Values
' pass between steps through memory objects such as MemoryRowNumber, MemoryFile and MemoryFiles
' rather than local variables. Both the delete and double-click handlers store a row number and
' then call Window10MemoryToCreatePath0_Changingvalue before they read MemoryFile, so that call
' has to stay ahead of any use of MemoryFile. Every handler does nothing while
' RunProj.isINITIALIZATED is set, and ends by calling Zavershit on the PropertysSobyt built for
' its event.
Partial Module CodeAlg
Public WithEvents Window10ToolDelete0 As New runMMs

Sub Window10ToolDelete0_Click(sender As Object, e As EventArgs) Handles Window10ToolDelete0.Click
If RunProj.isINITIALIZATED Then Exit Sub
Dim sobyt_An As New PropertysSobyt(Window10ToolDelete0.MyObj, e, , "Click")

' The window stays disabled for the whole deletion, because the loop below pumps messages with
' DoEvents and the window should not act on other input meanwhile.
RunProj.GetObjFromUniqName("Window1.Window1").Props.Enabled ="No"

RunProj.GetObjFromUniqName("Window1.MemoryRowNumber").Props.Value = RunProj.GetObjFromUniqName("Window1.Table1").Props.Selectedrows()
Window10MemoryToCreatePath0_Changingvalue(Window10MemoryToCreatePath0, Nothing)

' MemoryFile may hold several paths joined by semicolons. It is copied to MemoryFiles because the
' loop overwrites MemoryFile with one path on each pass.
RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value = RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value

RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Splitcount(RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value,";")
' The counter runs from 1 up to the Splitcount result inclusive, so Split is called with positions
' that start at 1.
RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = 1
While peremens.returnBoolean(peremens.ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value)<=peremens.ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryQuantityFiles").Props.Value))
Application.DoEvents()
RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Split( RunProj.GetObjFromUniqName("Window1.MemoryFiles").Props.Value,";"  , RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value )


'#Подразумевается, что создание и удаление является только для файлов
Call RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Delete(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value)

RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value = peremens.ToDouble(RunProj.GetObjFromUniqName("Window1.MemoryCounter").Props.Value)+1
End While

' The window is re-enabled and the Go handler re-run only after every listed path has been passed
' to Delete.
RunProj.GetObjFromUniqName("Window1.Window1").Props.Enabled ="Yes"
Call Window10ButtonGo0_Click(Window10ButtonGo0,Nothing)
sobyt_An.Zavershit()
End Sub

Sub Window10Table10_Sizechanged(sender As Object, e As EventArgs) Handles Window10Table10.SizeChanged
If RunProj.isINITIALIZATED Then Exit Sub
Dim sobyt_An As New PropertysSobyt(Window10Table10.MyObj, e, , "Size changed")

RunProj.GetObjFromUniqName("Window1.Table1").Props.Columnswidth(0) = Props.Round(peremens.ToDouble(RunProj.GetObjFromUniqName("Window1.Table1").Props.Width)*peremens.ToDouble( "0,5"))
RunProj.GetObjFromUniqName("Window1.Table1").Props.Columnswidth(1) = Props.Round(peremens.ToDouble(RunProj.GetObjFromUniqName("Window1.Table1").Props.Width)*peremens.ToDouble( "0,25"))
RunProj.GetObjFromUniqName("Window1.Table1").Props.Columnswidth(2) = Props.Round(peremens.ToDouble(RunProj.GetObjFromUniqName("Window1.Table1").Props.Width)*peremens.ToDouble( "0,2"))
sobyt_An.Zavershit()
End Sub

Sub Window10Table10_Celldoubleclick(sender As Object, e As DataGridViewCellEventArgs) Handles Window10Table10.CellDoubleClick
If RunProj.isINITIALIZATED Then Exit Sub
Dim sobyt_An As New PropertysSobyt(Window10Table10.MyObj, e, , "Cell double click")

' The row comes from Linenumber here, whereas the delete tool takes it from Selectedrows.
RunProj.GetObjFromUniqName("Window1.MemoryRowNumber").Props.Value =RunProj.GetObjFromUniqName("Window1.Table1").Props.Linenumber


Window10MemoryToCreatePath0_Changingvalue(Window10MemoryToCreatePath0, Nothing)
' An existing directory is put into Text1 and the Go handler is run on it. An existing file is
' passed to Run with empty arguments, and any other path shows an information message.
If  peremens.returnBoolean( RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Existpath(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value))Then
RunProj.GetObjFromUniqName("Window1.Text1").Props.Text = RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value
Call Window10ButtonGo0_Click(Window10ButtonGo0,Nothing)
Else
If  peremens.returnBoolean(RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Existfile(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value))Then
Call RunProj.GetObjFromUniqName("_Useful objects._System").Props.Run(RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value,"")
Else
RunProj.GetObjFromUniqName("_Useful objects._Show messange").Props.Showmessage("Path "&RunProj.GetObjFromUniqName("Window1.MemoryFile").Props.Value &" does not exist."   ,"ok","information"  ,"File manadger"  )
End If
End If
sobyt_An.Zavershit()
End Sub

End Module
