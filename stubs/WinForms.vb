' The program's DataGridView, DateTimePicker, Label, Button and Process are those of stubs/MonoForms, which
' stand in for .NET's behaviour where Mono 6.8 differs (see stubs/MonoForms/MonoForms.vb).
Namespace Global.System.Windows.Forms

    Friend Class DataGridView
        Inherits Global.MonoForms.DataGridView
    End Class

    Friend Class DateTimePicker
        Inherits Global.MonoForms.DateTimePicker
    End Class

    Friend Class Label
        Inherits Global.MonoForms.Label
    End Class

    Friend Class Button
        Inherits Global.MonoForms.Button
    End Class
End Namespace

Namespace Global.System.Diagnostics

    Friend Class Process
        Inherits Global.MonoForms.Process
    End Class
End Namespace
