' Stand-in for the parts of .NET's WinForms that Mono 6.8's WinForms gets wrong, and for Process.Start
' of a document, so that the program's screens work on Mono as they do on .NET. The program builds on
' these classes through stubs/WinForms.vb; each member says which Mono fault it covers.

''' <summary>A Process whose Start opens a document in the desktop's viewer, as on .NET (Mono 6.8 throws "Access denied" for a file that is not executable, mono/mono#19836): the document goes to xdg-open.</summary>
Public Class Process
    Inherits System.Diagnostics.Process

    Public Shared Overloads Function Start(fileName As String) As System.Diagnostics.Process
        Return Start("xdg-open", """" & fileName & """")
    End Function
End Class

''' <summary>A DateTimePicker whose Text takes any date text, as on .NET (Mono takes only its own display format).</summary>
Public Class DateTimePicker
    Inherits System.Windows.Forms.DateTimePicker

    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(value As String)
            If String.IsNullOrEmpty(value) Then
                MyBase.Text = value
            Else
                Me.Value = DateTime.Parse(value)
            End If
        End Set
    End Property
End Class

''' <summary>
''' A Label that draws a line taller than itself, clipped, as on .NET (Mono's draws only lines that
''' fit whole, so the projector's 120-point counts and times showed nothing). Its text keeps .NET's
''' margins where it has room for them: .NET draws a Label's text with TextRenderer, which leaves a
''' sixth of the font's height free on the left and one and a half times that on the right; Mono
''' leaves none, so the projector's right-aligned times ran under the next lane's label. The fonts
''' here are wider than Windows', so a text that would not fit in one line with the margins keeps
''' none, as before.
''' </summary>
Public Class Label
    Inherits System.Windows.Forms.Label

    Public Sub New()
        Dim format = CType(GetType(System.Windows.Forms.Label).GetField("string_format", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Me), Drawing.StringFormat)
        format.FormatFlags = format.FormatFlags And Not Drawing.StringFormatFlags.LineLimit
    End Sub

    Private Sub KeepMargins()
        Dim overhang As Double = Font.Height / 6
        Dim margins As New Padding(CInt(Math.Ceiling(overhang)), 0, CInt(Math.Ceiling(overhang * 1.5)), 0)
        Padding = If(Not AutoSize AndAlso TextRenderer.MeasureText(Text, Font).Width + margins.Horizontal <= Width, margins, Padding.Empty)
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        KeepMargins()
        MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnFontChanged(e As EventArgs)
        KeepMargins()
        MyBase.OnFontChanged(e)
    End Sub

    Protected Overrides Sub OnSizeChanged(e As EventArgs)
        KeepMargins()
        MyBase.OnSizeChanged(e)
    End Sub
End Class

''' <summary>A Button that draws a line taller than its text area, clipped, as on .NET (Mono's draws only lines that fit whole, so the heat buttons' ◀ and ▶, drawn from a font with a taller line, showed nothing).</summary>
Public Class Button
    Inherits System.Windows.Forms.Button

    Public Sub New()
        Dim flags As Reflection.FieldInfo = GetType(ButtonBase).GetField("text_format_flags", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        flags.SetValue(Me, CType(flags.GetValue(Me), TextFormatFlags) And Not TextFormatFlags.TextBoxControl)
    End Sub
End Class

''' <summary>A DataGridView bound to a table that keeps the table in step with its rows, as on .NET.</summary>
Public Class DataGridView
    Inherits System.Windows.Forms.DataGridView

    Private adding As Boolean
    Private validated As DataGridViewCellEventArgs

    ''' <summary>Mono never marks the current cell dirty: here it is dirty while its edit text differs from the cell's value.</summary>
    Public Shadows ReadOnly Property IsCurrentCellDirty As Boolean
        Get
            Return IsCurrentCellInEditMode AndAlso EditingControl IsNot Nothing AndAlso EditingControl.Text <> CStr(CurrentCell.FormattedValue)
        End Get
    End Property

    ''' <summary>
    ''' Mono cannot size AllCells columns while binding a table that has rows: the columns are sized
    ''' once bound. Nor does it add columns for the columns that a bound table gains later, as a Fill
    ''' of an empty table does: the grid is bound again when such a table is reset. Mono's binding
    ''' also puts the first row in edit, so that what is set on it stays pending until another row
    ''' is current: that edit is given up, as .NET starts none.
    ''' </summary>
    Public Shadows Property DataSource As Object
        Get
            Return MyBase.DataSource
        End Get
        Set(value As Object)
            Dim mode As DataGridViewAutoSizeColumnsMode = AutoSizeColumnsMode
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            If watched IsNot Nothing Then RemoveHandler watched.ListChanged, AddressOf Reset
            MyBase.DataSource = value
            watched = If(value Is Nothing OrElse BindingContext Is Nothing, Nothing, CType(BindingContext(value, DataMember), CurrencyManager))
            If watched IsNot Nothing Then AddHandler watched.ListChanged, AddressOf Reset
            If watched IsNot Nothing AndAlso watched.Position >= 0 Then watched.CancelCurrentEdit()
            AutoSizeColumnsMode = mode
        End Set
    End Property

    Private watched As CurrencyManager

    Private Sub Reset(sender As Object, e As System.ComponentModel.ListChangedEventArgs)
        If e.ListChangedType <> System.ComponentModel.ListChangedType.Reset OrElse Not AutoGenerateColumns OrElse Columns.Count >= watched.GetItemProperties().Count Then Return
        Dim source As Object = DataSource
        DataSource = Nothing
        DataSource = source
    End Sub

    Private ReadOnly Property Table As DataView
        Get
            Return TryCast(CType(BindingContext(DataSource, DataMember), CurrencyManager).List, DataView)
        End Get
    End Property

    ''' <summary>
    ''' Mono adds the table's new row as soon as the grid's new row is entered, which adds blank rows
    ''' and loses what is typed: that is left undone here.
    ''' </summary>
    Protected Overrides Sub OnUserAddedRow(e As DataGridViewRowEventArgs)
    End Sub

    ''' <summary>
    ''' Entering the new row moves Mono's binding position to that index, past the table's end, which
    ''' puts the current cell back on the last row: the grid does not follow the position meanwhile.
    ''' </summary>
    Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
        leaving = rowIndex >= 0 AndAlso CurrentCellAddress.Y >= 0 AndAlso rowIndex <> CurrentCellAddress.Y
        If rowIndex < 0 OrElse rowIndex <> NewRowIndex OrElse Table Is Nothing Then Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        Dim manager = CType(BindingContext(DataSource, DataMember), CurrencyManager)
        Dim follow = CType([Delegate].CreateDelegate(GetType(EventHandler), Me, GetType(System.Windows.Forms.DataGridView).GetMethod("OnListPositionChanged", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)), EventHandler)
        RemoveHandler manager.PositionChanged, follow
        Try
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        Finally
            AddHandler manager.PositionChanged, follow
        End Try
    End Function

    Private leaving As Boolean

    ''' <summary>Mono never raises RowValidating and RowValidated: they are raised for a row that is left for another, after its RowLeave, as on .NET.</summary>
    Protected Overrides Sub OnRowLeave(e As DataGridViewCellEventArgs)
        MyBase.OnRowLeave(e)
        If Not leaving Then Return
        leaving = False
        OnRowValidating(New DataGridViewCellCancelEventArgs(e.ColumnIndex, e.RowIndex))
        OnRowValidated(e)
    End Sub

    ''' <summary>
    ''' Once an edit is ended by a button or Escape, Mono leaves the focus nowhere, and its click on a
    ''' cell then makes the grid the active control without giving it the focus, so typing went
    ''' nowhere: the grid takes the focus on a click, as on .NET.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        If Not ContainsFocus Then Focus()
        MyBase.OnMouseDown(e)
    End Sub

    ''' <summary>
    ''' Typing in the new row adds a row to the table, which the grid shows in its place, with
    ''' DefaultValuesNeeded and UserAddedRow raised for it, as on .NET. The edit begins once
    ''' UserAddedRow has run (Mono would begin it, with the key typed, as the current cell moves onto
    ''' the added row); a handler that takes the row off again leaves the grid on its new row, with
    ''' Mono's current cell address put right, and no edit.
    ''' </summary>
    Public Overrides Function BeginEdit(selectAll As Boolean) As Boolean
        If adding Then Return False
        If CurrentCell Is Nothing OrElse CurrentCell.RowIndex <> NewRowIndex OrElse Table Is Nothing Then Return MyBase.BeginEdit(selectAll)
        adding = True
        Try
            Dim column As Integer = CurrentCell.ColumnIndex
            AllowUserToAddRows = False
            Dim added As DataRow = Table.Table.Rows.Add()
            AllowUserToAddRows = True
            Dim index As Integer = Table.Cast(Of DataRowView)().ToList().FindIndex(Function(v) v.Row Is added)
            Dim args As New DataGridViewRowEventArgs(Rows(index))
            OnDefaultValuesNeeded(args)
            If Not MyBase.SetCurrentCellAddressCore(column, index, True, False, False) Then Return False
            Dim handler = TryCast(Events(GetType(System.Windows.Forms.DataGridView).GetField("UserAddedRowEvent", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).GetValue(Nothing)), DataGridViewRowEventHandler)
            If handler IsNot Nothing Then handler(Me, args)
            If added.RowState = DataRowState.Detached Then
                MyBase.SetCurrentCellAddressCore(column, NewRowIndex, True, False, False)
                Return False
            End If
        Finally
            adding = False
        End Try
        Return MyBase.BeginEdit(selectAll)
    End Function

    ''' <summary>
    ''' Mono raises CellValidated before it stores the cell's new value, so a handler that reads or
    ''' rewrites the value is undone: CellValidated is raised once the value is stored, as on .NET.
    ''' Mono also stores the value in a row that is not in edit, so the table takes the typed value
    ''' at once: the row is in edit until CellValidated has run, as .NET's row edit holds it, and
    ''' takes the value with what CellValidated makes of it.
    ''' </summary>
    Protected Overrides Sub OnCellValidated(e As DataGridViewCellEventArgs)
        validated = e
        rowEdit = If(Table Is Nothing OrElse e.RowIndex >= Table.Count, Nothing, Table(e.RowIndex))
        If rowEdit IsNot Nothing Then rowEdit.BeginEdit()
    End Sub

    Private rowEdit As DataRowView

    Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
        If validated IsNot Nothing Then
            Dim stored As DataGridViewCellEventArgs = validated
            validated = Nothing
            MyBase.OnCellValidated(stored)
        End If
        If rowEdit IsNot Nothing Then rowEdit.EndEdit()
        rowEdit = Nothing
        MyBase.OnCellEndEdit(e)
    End Sub

    ''' <summary>Mono's Rows.RemoveAt takes the row off the grid only: here it deletes the table's row, which the grid follows.</summary>
    Protected Overrides Function CreateRowsInstance() As DataGridViewRowCollection
        Return New BoundRows(Me)
    End Function

    Private Class BoundRows
        Inherits DataGridViewRowCollection

        Public Sub New(grid As System.Windows.Forms.DataGridView)
            MyBase.New(grid)
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            Dim grid = CType(DataGridView, DataGridView)
            If grid.DataSource Is Nothing OrElse grid.Table Is Nothing OrElse index = grid.NewRowIndex Then
                MyBase.RemoveAt(index)
            Else
                grid.Table(index).Delete()
            End If
        End Sub
    End Class
End Class
