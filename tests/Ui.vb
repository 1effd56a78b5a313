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
    Private pump As Form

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
        Dim thread As New Thread(Sub()
                                     Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                     AddHandler Application.ThreadException, Sub(s, e) Errors.Add(e.Exception)
                                     pump = New Form With {.ShowInTaskbar = False}
                                     Dim handle As IntPtr = pump.Handle
                                     Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                                     AddHandler timer.Tick, AddressOf AnswerDialogs
                                     timer.Start()
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.WaitOne()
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
                    CType(Field(dialog, "openSaveButton"), Button).PerformClick()
                Else
                    CType(Field(dialog, "cancelButton"), Button).PerformClick()
                End If
            End If
        Next
    End Sub
End Module
