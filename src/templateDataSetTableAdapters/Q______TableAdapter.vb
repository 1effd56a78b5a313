Namespace templateDataSetTableAdapters

    '''<summary>
    '''The adapter of Q_競技順 that F_競技順印刷 holds beside its report.
    '''</summary>
    Partial Public Class Q_競技順TableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean
    End Class
End Namespace
