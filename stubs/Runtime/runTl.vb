' Stand-in for the builder's run-time library: a table (runTl), and its database files. The
' Access engine is not here: a database file holds an ADO.NET DataSet as XML with its schema.
Imports System.Data
Imports System.IO

Public Class runTl
    Inherits DataGridView
    Public MyObj As Object
    Public ReadOnly Props As runTlProps

    Public Sub New()
        Props = New runTlProps(Me)
    End Sub

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
    End Sub
End Class

Public Class runTlProps
    Inherits ControlProps
    Private ReadOnly g As DataGridView
    Private data As DataTable
    Private dataFile As String

    Public Sub New(g As DataGridView)
        MyBase.New(g)
        Me.g = g
    End Sub

    ''' <summary>Shows a table of a database file (a path relative to the program's folder).</summary>
    Public Sub OpenAccess(file As String, table As String)
        Try
            Dim ds As New DataSet
            ds.ReadXml(FullPath(file), XmlReadMode.ReadSchema)
            If ds.Tables(table) Is Nothing Then Throw New DataException("There is no table " & table & " in " & file)
            g.Rows.Clear()
            g.Columns.Clear()
            For Each c As DataColumn In ds.Tables(table).Columns
                g.Columns(g.Columns.Add(c.ColumnName, c.ColumnName)).ValueType = c.DataType
            Next
            For Each r As DataRow In ds.Tables(table).Rows
                g.Rows.Add(r.ItemArray)
            Next
            data = ds.Tables(table)
            dataFile = FullPath(file)
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is DataException
            MessageBox.Show(ex.Message, file, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Writes the rows as they stand, edited, added and deleted, back to the table that OpenAccess read.</summary>
    Public Sub SaveAccess()
        If data Is Nothing Then Return
        g.EndEdit()
        data.Rows.Clear()
        For Each r As DataGridViewRow In g.Rows
            ' A row added here gets the next ID of its table, which the grid shows.
            If Not r.IsNewRow Then r.SetValues(data.Rows.Add(r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray()).ItemArray)
        Next
        data.DataSet.WriteXml(dataFile, XmlWriteMode.WriteSchema)
    End Sub

    Public Property Columnswidth(i As Integer) As Integer
        Get
            Return g.Columns(i).Width
        End Get
        Set(v As Integer)
            g.Columns(i).Width = v
        End Set
    End Property

    ''' <summary>The headers, as "Column1", "Column2".</summary>
    Public Property Columns As String
        Get
            Return String.Join(", ", g.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) Quote(c.HeaderText)))
        End Get
        Set(v As String)
            g.Columns.Clear()
            For Each row As String() In Parse(v)
                g.Columns.Add("Column" & (g.Columns.Count + 1), row(0))
            Next
        End Set
    End Property

    Public Property ColumnsCount As String
        Get
            Return CStr(g.ColumnCount)
        End Get
        Set(v As String)
            g.ColumnCount = CInt(ToDouble(v))
        End Set
    End Property

    ''' <summary>The cells, as "Row1" | "Row1", "Row2" | "Row2": rows apart by commas, cells by bars.</summary>
    Public Property Rows As String
        Get
            Return String.Join(", ", g.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(
                Function(r) String.Join(" | ", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Quote(Convert.ToString(c.Value))))))
        End Get
        Set(v As String)
            ' Rows appended to those shown (as a listing goes on, row by row) are added alone.
            Dim shown As String = Rows
            Dim added As String = If(v.StartsWith(shown, StringComparison.Ordinal), v.Substring(shown.Length), "")
            If Not added.TrimStart().StartsWith(",") Then
                g.Rows.Clear()
                added = v
            End If
            For Each row As String() In Parse(added)
                g.Rows.Add(row)
            Next
        End Set
    End Property

    ''' <summary>The count of rows, the row for a new one included.</summary>
    Public Property RowsCount As String
        Get
            Return CStr(g.RowCount)
        End Get
        Set(v As String)
            g.RowCount = CInt(ToDouble(v))
        End Set
    End Property

    ''' <summary>The indexes of the selected rows, as "0" or "0,2".</summary>
    Public Property SelectedRows As String
        Get
            Return String.Join(",", g.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).OrderBy(Function(i) i))
        End Get
        Set(v As String)
            g.ClearSelection()
            For Each i As String In v.Split(","c)
                If CInt(ToDouble(i)) < g.RowCount Then g.Rows(CInt(ToDouble(i))).Selected = True
            Next
        End Set
    End Property

    ''' <summary>The index of the row of the current cell; -1 if there is none.</summary>
    Public ReadOnly Property Linenumber As Integer
        Get
            Return If(g.CurrentCell Is Nothing, -1, g.CurrentCell.RowIndex)
        End Get
    End Property

    ''' <summary>The text of a cell, its row and column counted from 0.</summary>
    Public ReadOnly Property Itemvalue(row As Object, column As Object) As String
        Get
            Return Convert.ToString(g.Rows(CInt(ToDouble(row))).Cells(CInt(ToDouble(column))).Value)
        End Get
    End Property

    ''' <summary>Kept only: a column cannot be selected while whole rows are.</summary>
    Public Property SelectedColumns As String

    Public Property SelectionMode As String
        Get
            Return g.SelectionMode.ToString()
        End Get
        Set(v As String)
            g.SelectionMode = ToEnum(Of DataGridViewSelectionMode)(v, "Rows", "FullRowSelect")
        End Set
    End Property

    Public Property AllowUserToAddRows As String
        Get
            Return YesNo(g.AllowUserToAddRows)
        End Get
        Set(v As String)
            g.AllowUserToAddRows = DaOrNet(v)
        End Set
    End Property

    Public Property AllowUserToDeleteRows As String
        Get
            Return YesNo(g.AllowUserToDeleteRows)
        End Get
        Set(v As String)
            g.AllowUserToDeleteRows = DaOrNet(v)
        End Set
    End Property

    Public Property AllowUserToOrderColumns As String
        Get
            Return YesNo(g.AllowUserToOrderColumns)
        End Get
        Set(v As String)
            g.AllowUserToOrderColumns = DaOrNet(v)
        End Set
    End Property

    Public Property AllowUserToResizeColumns As String
        Get
            Return YesNo(g.AllowUserToResizeColumns)
        End Get
        Set(v As String)
            g.AllowUserToResizeColumns = DaOrNet(v)
        End Set
    End Property

    Public Property AllowUserToResizeRows As String
        Get
            Return YesNo(g.AllowUserToResizeRows)
        End Get
        Set(v As String)
            g.AllowUserToResizeRows = DaOrNet(v)
        End Set
    End Property

    Public Property CellBorderStyle As String
        Get
            Return g.CellBorderStyle.ToString()
        End Get
        Set(v As String)
            g.CellBorderStyle = ToEnum(Of DataGridViewCellBorderStyle)(v, "Default", "Single")
        End Set
    End Property

    Public Property ColumnHeadersHeight As String
        Get
            Return CStr(g.ColumnHeadersHeight)
        End Get
        Set(v As String)
            g.ColumnHeadersHeight = CInt(ToDouble(v))
        End Set
    End Property

    Public Property ColumnHeadersVisible As String
        Get
            Return YesNo(g.ColumnHeadersVisible)
        End Get
        Set(v As String)
            g.ColumnHeadersVisible = DaOrNet(v)
        End Set
    End Property

    Public Property RowHeadersVisible As String
        Get
            Return YesNo(g.RowHeadersVisible)
        End Get
        Set(v As String)
            g.RowHeadersVisible = DaOrNet(v)
        End Set
    End Property

    Public Property DefaultCellStyleBackColor As String
        Get
            Return FromColor(g.DefaultCellStyle.BackColor)
        End Get
        Set(v As String)
            g.DefaultCellStyle.BackColor = ToColor(v)
        End Set
    End Property

    Public Property DefaultCellStyleForeColor As String
        Get
            Return FromColor(g.DefaultCellStyle.ForeColor)
        End Get
        Set(v As String)
            g.DefaultCellStyle.ForeColor = ToColor(v)
        End Set
    End Property

    Public Property DefaultCellStyleSelectionBackColor As String
        Get
            Return FromColor(g.DefaultCellStyle.SelectionBackColor)
        End Get
        Set(v As String)
            g.DefaultCellStyle.SelectionBackColor = ToColor(v)
        End Set
    End Property

    Public Property DefaultCellStyleSelectionForeColor As String
        Get
            Return FromColor(g.DefaultCellStyle.SelectionForeColor)
        End Get
        Set(v As String)
            g.DefaultCellStyle.SelectionForeColor = ToColor(v)
        End Set
    End Property

    Public Property EditMode As String
        Get
            Return g.EditMode.ToString()
        End Get
        Set(v As String)
            g.EditMode = ToEnum(Of DataGridViewEditMode)(v, "Default", "EditOnKeystrokeOrF2")
        End Set
    End Property

    Public Property GridColor As String
        Get
            Return FromColor(g.GridColor)
        End Get
        Set(v As String)
            g.GridColor = ToColor(v)
        End Set
    End Property

    Public Property MultiSelect As String
        Get
            Return YesNo(g.MultiSelect)
        End Get
        Set(v As String)
            g.MultiSelect = DaOrNet(v)
        End Set
    End Property

    Public Property ReadOnlyTable As String
        Get
            Return YesNo(g.ReadOnly)
        End Get
        Set(v As String)
            g.ReadOnly = DaOrNet(v)
        End Set
    End Property

    Public Property ScrollBars As String
        Get
            Return g.ScrollBars.ToString()
        End Get
        Set(v As String)
            g.ScrollBars = ToEnum(Of ScrollBars)(v)
        End Set
    End Property

    Private Shared Function Quote(s As String) As String
        Return """" & s & """"
    End Function

    ''' <summary>The quoted cells of the designer's text: rows apart by commas, cells by bars.</summary>
    Private Shared Function Parse(s As String) As List(Of String())
        Dim result As New List(Of String()), cells As New List(Of String), cell As New Text.StringBuilder
        Dim quoted, any As Boolean
        For Each ch As Char In s & ","
            If ch = """"c Then
                quoted = Not quoted
                any = True
            ElseIf quoted Then
                cell.Append(ch)
            ElseIf ch = "|"c OrElse ch = ","c Then
                cells.Add(cell.ToString())
                cell.Clear()
                If ch = ","c Then
                    If any Then result.Add(cells.ToArray())
                    cells.Clear()
                    any = False
                End If
            End If
        Next
        Return result
    End Function
End Class
