Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs test code on one UI thread with a message loop, as the program runs on its own: every form,
''' default form instance and dialog of the tests lives there. The message boxes and file dialogs that
''' the program opens are answered from Answers (a DialogResult for a message box, a file path for a
''' file dialog; with none queued, a message box takes its first button and a file dialog is
''' cancelled), and each message box's text is kept in Messages.
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of Object)
    Public ReadOnly Errors As New List(Of Exception)
    Private ReadOnly answered As New HashSet(Of Form)
    Private pump As Control

    Sub Run(action As Action)
        If pump Is Nothing Then StartThread()
        Dim failure As ExceptionDispatchInfo = Nothing
        pump.Invoke(Sub()
                        Try
                            action()
                        Catch ex As Exception
                            failure = ExceptionDispatchInfo.Capture(ex)
                        End Try
                    End Sub)
        If failure IsNot Nothing Then failure.Throw()
        If Errors.Count > 0 Then
            Dim first As Exception = Errors(0)
            Errors.Clear()
            ExceptionDispatchInfo.Capture(first).Throw()
        End If
    End Sub

    Private Sub StartThread()
        Dim ready As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                         AddHandler Application.ThreadException, Sub(s, e) Errors.Add(e.Exception)
                                         pump = New Control()
                                         Dim handle As IntPtr = pump.Handle
                                         Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                                         AddHandler timer.Tick, AddressOf AnswerDialogs
                                         timer.Start()
                                     Catch ex As Exception
                                         failure = ex
                                         pump = Nothing
                                     Finally
                                         ready.Set()
                                     End Try
                                     If failure Is Nothing Then Application.Run()
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.WaitOne()
        If failure IsNot Nothing Then Throw New InvalidOperationException("The UI thread could not start.", failure)
    End Sub

    ''' <summary>Lets the program's own timers and queued messages run for a while.</summary>
    Sub Wait(milliseconds As Integer)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        Do While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    Private Function Field(target As Object, name As String) As Object
        Dim type As Type = target.GetType()
        Do Until type Is Nothing
            Dim f As FieldInfo = type.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If f IsNot Nothing Then Return f.GetValue(target)
            type = type.BaseType
        Loop
        Return Nothing
    End Function

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse answered.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                answered.Add(f)
                Messages.Add(CStr(Field(f, "msgbox_text")))
                Dim buttons As MessageBoxButtons = CType(Field(f, "msgbox_buttons"), MessageBoxButtons)
                Dim result As DialogResult = If(buttons = MessageBoxButtons.YesNo OrElse buttons = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
                If Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is DialogResult Then result = CType(Answers.Dequeue(), DialogResult)
                f.DialogResult = result
            ElseIf TypeOf Field(f, "owner") Is FileDialog Then
                answered.Add(f)
                Dim dialog As Object = Field(f, "owner")
                If Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is String Then
                    CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = CStr(Answers.Dequeue())
                    CType(Field(dialog, "openSaveButton"), IButtonControl).PerformClick()
                Else
                    CType(Field(dialog, "cancelButton"), IButtonControl).PerformClick()
                End If
            End If
        Next
    End Sub
End Module

''' <summary>What a user does with the keyboard and mouse, done through the controls' own members.</summary>
Public Module Hands

    ''' <summary>
    ''' Types into a grid cell as a user does: the cell becomes current, its edit box takes the text,
    ''' and the cell is left, which validates it and commits the row. A refused text is given up, as
    ''' with Esc; a cell that does not go into editing takes nothing.
    ''' </summary>
    Sub Type(grid As MonoForms.DataGridView, row As Integer, column As Integer, text As String)
        grid.CurrentCell = grid(column, row)
        If Not grid.BeginEdit(True) Then Return
        grid.EditingControl.Text = text
        Leave(grid)
        If grid.IsCurrentCellInEditMode Then grid.CancelEdit()
    End Sub

    ''' <summary>Clicks the grid's new row, and returns the index of the row it becomes.</summary>
    Function NewRow(grid As MonoForms.DataGridView) As Integer
        grid.CurrentCell = grid(grid.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index, grid.NewRowIndex)
        Return grid.CurrentCell.RowIndex
    End Function

    ''' <summary>Double-clicks a control where it stands (its DoubleClick, as the mouse raises it).</summary>
    Sub DoubleClick(control As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Presses a key on a control (its KeyDown, as the keyboard raises it).</summary>
    Sub Press(control As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Clicks a cell of the grid.</summary>
    Sub Click(grid As MonoForms.DataGridView, row As Integer, column As Integer)
        grid.CurrentCell = grid(column, row)
    End Sub

    ''' <summary>
    ''' Leaves the cell being edited as a user does: for another data row when there is one, which
    ''' validates the cell and the row and commits the row; otherwise for the next cell of the row,
    ''' and then out of the grid, which commits the row.
    ''' </summary>
    Sub Leave(grid As MonoForms.DataGridView)
        Dim cell As DataGridViewCell = grid.CurrentCell
        Dim other As Integer = Enumerable.Range(0, grid.RowCount).Where(Function(i) i <> cell.RowIndex AndAlso i <> grid.NewRowIndex).DefaultIfEmpty(-1).First()
        If other >= 0 Then
            grid.CurrentCell = grid(cell.ColumnIndex, other)
        Else
            Dim column As Integer = grid.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible AndAlso c.Index <> cell.ColumnIndex).Index
            grid.CurrentCell = grid(column, cell.RowIndex)
            If grid.CurrentCell IsNot cell Then CType(grid.BindingContext(grid.DataSource), CurrencyManager).EndCurrentEdit()
        End If
    End Sub
End Module
