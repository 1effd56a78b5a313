' Stand-in for the PowerPacks DataRepeater (Microsoft.VisualBasic.PowerPacks), which cannot be had
' here: it repeats its ItemTemplate once per row of its DataSource.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Class DataRepeaterItem
        Inherits Panel
    End Class

    Public Class DataRepeaterItemEventArgs
        Inherits EventArgs

        Public ReadOnly Property DataRepeaterItem As DataRepeaterItem

        Public Sub New(item As DataRepeaterItem)
            DataRepeaterItem = item
        End Sub
    End Class

    Public Class DataRepeater
        Inherits ContainerControl

        Public Event ItemCloned As EventHandler(Of DataRepeaterItemEventArgs)
        Public Event DrawItem As EventHandler(Of DataRepeaterItemEventArgs)

        Public ReadOnly Property ItemTemplate As New DataRepeaterItem
        Public Property AllowUserToAddItems As Boolean
        Public Property AllowUserToDeleteItems As Boolean
        Public Property ItemHeaderVisible As Boolean
        Public Property DataSource As Object
        Public Property CurrentItemIndex As Integer
        Public ReadOnly Property CurrentItem As DataRepeaterItem
    End Class
End Namespace
