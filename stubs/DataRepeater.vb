' Stand-in for the PowerPacks DataRepeater (Microsoft.VisualBasic.PowerPacks), which cannot be had
' here. It repeats its ItemTemplate once per row of its DataSource: each item holds clones of the
' template's controls, with the same names, bound to that row as the template's DataBindings show,
' and raising the template's event handlers. The current item follows the data's position.
Imports System.ComponentModel
Imports System.Reflection

Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Class DataRepeaterItem
        Inherits Panel

        ''' <summary>The index of the item, which is that of its row, in the DataRepeater.</summary>
        Public Property ItemIndex As Integer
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

        Private ReadOnly items As New List(Of DataRepeaterItem)
        Private table As DataTable
        Private manager As CurrencyManager
        Private current As Integer = -1
        ''' <summary>The clone that the stand-in is filling from its row, which is not written back.</summary>
        Private filling As Control
        ''' <summary>Set while the stand-in writes a clone's text to its row, which is not shown again.</summary>
        Private writing As Boolean

        Public Sub New()
            AutoScroll = True
        End Sub

        Public Property DataSource As Object
            Get
                Return table
            End Get
            Set(value As Object)
                If table IsNot Nothing Then
                    RemoveHandler table.DefaultView.ListChanged, AddressOf ListChanged
                    RemoveHandler table.RowChanged, AddressOf RowChanged
                End If
                If manager IsNot Nothing Then RemoveHandler manager.PositionChanged, AddressOf PositionChanged
                table = CType(value, DataTable)
                manager = Nothing
                If table IsNot Nothing Then
                    AddHandler table.DefaultView.ListChanged, AddressOf ListChanged
                    AddHandler table.RowChanged, AddressOf RowChanged
                    If BindingContext IsNot Nothing Then
                        manager = CType(BindingContext(table), CurrencyManager)
                        AddHandler manager.PositionChanged, AddressOf PositionChanged
                    End If
                End If
                Rebuild()
            End Set
        End Property

        Public ReadOnly Property CurrentItem As DataRepeaterItem
            Get
                Return If(current >= 0 AndAlso current < items.Count, items(current), Nothing)
            End Get
        End Property

        ''' <summary>The current item, kept as the position of the data that the form's other controls share.</summary>
        Public Property CurrentItemIndex As Integer
            Get
                Return current
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= items.Count Then Throw New ArgumentOutOfRangeException(NameOf(value))
                current = value
                If manager IsNot Nothing AndAlso manager.Position <> value Then manager.Position = value
            End Set
        End Property

        Private Sub PositionChanged(sender As Object, e As EventArgs)
            current = If(items.Count = 0, -1, Math.Min(manager.Position, items.Count - 1))
        End Sub

        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType <> ListChangedType.ItemChanged Then Rebuild()
        End Sub

        ''' <summary>One item per row: clones of the template's controls, bound to the row, with the template's handlers.</summary>
        Private Sub Rebuild()
            SuspendLayout()
            For Each item As DataRepeaterItem In items
                Controls.Remove(item)
                item.Dispose()
            Next
            items.Clear()
            Dim rows As Integer = If(table Is Nothing, 0, table.DefaultView.Count)
            For i As Integer = 0 To rows - 1
                Dim item As New DataRepeaterItem With {.ItemIndex = i, .Tag = table.DefaultView(i).Row, .Location = New Point(0, i * ItemTemplate.Height), .Size = ItemTemplate.Size, .BackColor = ItemTemplate.BackColor, .Margin = ItemTemplate.Margin}
                For Each template As Control In ItemTemplate.Controls
                    item.Controls.Add(Clone(template))
                Next
                items.Add(item)
                RaiseEvent ItemCloned(Me, New DataRepeaterItemEventArgs(item))
                Fill(item)
                For Each template As Control In ItemTemplate.Controls
                    Dim clone As Control = item.Controls(template.Name)
                    AddHandler clone.GotFocus, Sub() CurrentItemIndex = items.IndexOf(item)
                    AddHandler clone.MouseDown, Sub() CurrentItemIndex = items.IndexOf(item)
                    AddHandler clone.TextChanged, Sub() Store(item, template, clone)
                    Forward(template, clone)
                Next
                Controls.Add(item)
            Next
            current = If(rows = 0, -1, If(manager Is Nothing, 0, Math.Max(0, Math.Min(manager.Position, rows - 1))))
            For Each item As DataRepeaterItem In items
                RaiseEvent DrawItem(Me, New DataRepeaterItemEventArgs(item))
            Next
            ResumeLayout()
        End Sub

        Private Shared ReadOnly LayoutProperties As String() = {"Location", "Size", "Font", "BackColor", "ForeColor", "BorderStyle", "TextAlign", "ReadOnly", "DropDownStyle", "ImeMode", "TabIndex", "Enabled", "Margin"}

        Private Shared Function Clone(template As Control) As Control
            Dim copy = CType(Activator.CreateInstance(template.GetType()), Control)
            copy.Name = template.Name
            For Each name As String In LayoutProperties
                Dim p As PropertyInfo = template.GetType().GetProperty(name)
                If p IsNot Nothing AndAlso p.CanWrite Then p.SetValue(copy, p.GetValue(template))
            Next
            Return copy
        End Function

        ''' <summary>Puts the row's values into the item's controls that the template binds.</summary>
        Private Sub Fill(item As DataRepeaterItem)
            Dim row = CType(item.Tag, DataRow)
            For Each template As Control In ItemTemplate.Controls
                For Each b As Binding In template.DataBindings
                    Dim value As Object = row(b.BindingMemberInfo.BindingField)
                    Dim text As String = If(IsDBNull(value), "", value.ToString())
                    Dim clone As Control = item.Controls(template.Name)
                    If clone.Text = text Then Continue For
                    filling = clone
                    Try
                        clone.Text = text
                    Finally
                        filling = Nothing
                    End Try
                Next
            Next
        End Sub

        ''' <summary>Writes a clone's text to its row, committed, as the template's binding names it.</summary>
        Private Sub Store(item As DataRepeaterItem, template As Control, clone As Control)
            If clone Is filling Then Return
            Dim row = CType(item.Tag, DataRow)
            If row.RowState = DataRowState.Detached OrElse row.RowState = DataRowState.Deleted Then Return
            For Each b As Binding In template.DataBindings
                Dim column As DataColumn = row.Table.Columns(b.BindingMemberInfo.BindingField)
                Dim value As Object
                If clone.Text = "" AndAlso column.DataType IsNot GetType(String) Then
                    value = DBNull.Value
                Else
                    Try
                        value = Convert.ChangeType(clone.Text, column.DataType)
                    Catch ex As FormatException
                        Continue For
                    End Try
                End If
                If Equals(row(column), value) Then Continue For
                writing = True
                Try
                    row(column) = value
                    If row.HasVersion(DataRowVersion.Proposed) Then row.EndEdit()
                Finally
                    writing = False
                End Try
            Next
        End Sub

        ''' <summary>A change made to the row elsewhere, such as in a grid on the same table, shows in its item once the row takes it.</summary>
        Private Sub RowChanged(sender As Object, e As DataRowChangeEventArgs)
            If writing Then Return
            Dim item As DataRepeaterItem = items.FirstOrDefault(Function(i) i.Tag Is e.Row)
            If item IsNot Nothing Then Fill(item)
        End Sub

        ''' <summary>The program's handlers of the template's events (those of its forms) run for the clone too, with the clone as sender.</summary>
        Private Shared Sub Forward(template As Control, clone As Control)
            Dim events As PropertyInfo = GetType(Component).GetProperty("Events", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim from = CType(events.GetValue(template), EventHandlerList)
            Dim [to] = CType(events.GetValue(clone), EventHandlerList)
            Dim type As Type = template.GetType()
            Do Until type Is Nothing
                For Each key As FieldInfo In type.GetFields(BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly).Where(Function(f) f.FieldType Is GetType(Object))
                    Dim handlers As [Delegate] = from(key.GetValue(Nothing))
                    If handlers Is Nothing Then Continue For
                    For Each handler As [Delegate] In handlers.GetInvocationList().Where(Function(h) TypeOf h.Target Is Form)
                        [to].AddHandler(key.GetValue(Nothing), handler)
                    Next
                Next
                type = type.BaseType
            Loop
        End Sub
    End Class
End Namespace
