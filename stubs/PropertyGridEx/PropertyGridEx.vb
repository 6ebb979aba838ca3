' Stand-in for the third-party PropertyGridEx control, which no registry serves here. It is a
' System.Windows.Forms.PropertyGrid that, with ShowCustomProperties, shows the items of its Item
' collection as properties; only the members that Kille 3.1 calls are here.
Public Class PropertyGridEx
    Inherits PropertyGrid

    Public ReadOnly Property Item As New CustomPropertyCollection
    Public Property ShowCustomProperties As Boolean
    Public ReadOnly Property DocCommentTitle As New Label
    Public ReadOnly Property DocCommentDescription As New Label
    Public Property DocCommentImage As Drawing.Image
    Public ReadOnly Property ToolStrip As New ToolStrip

    Public Overrides Sub Refresh()
        If ShowCustomProperties Then SelectedObject = New CustomPropertyView(Item)
        MyBase.Refresh()
    End Sub
End Class

Public Class CustomProperty
    Public Property Name As String
    Public Property Value As Object
    Public Property IsReadOnly As Boolean
    Public Property Category As String
    Public Property Description As String
    Public Property Visible As Boolean
End Class

Public Class CustomPropertyCollection
    Inherits ObjectModel.Collection(Of CustomProperty)

    Public Overloads Sub Add(name As String, value As Object, isReadOnly As Boolean, category As String, description As String, visible As Boolean)
        Add(New CustomProperty With {.Name = name, .Value = value, .IsReadOnly = isReadOnly, .Category = category, .Description = description, .Visible = visible})
    End Sub
End Class

' What the grid shows: one property a visible item, typed by the item's current value.
Friend Class CustomPropertyView
    Inherits CustomTypeDescriptor

    Private ReadOnly Items As CustomPropertyCollection

    Public Sub New(items As CustomPropertyCollection)
        Me.Items = items
    End Sub

    Public Overrides Function GetProperties() As PropertyDescriptorCollection
        Dim shown As New PropertyDescriptorCollection(Nothing)
        For Each p In Items
            If p.Visible Then shown.Add(New CustomPropertyDescriptor(p))
        Next
        Return shown
    End Function

    Public Overrides Function GetProperties(attributes() As Attribute) As PropertyDescriptorCollection
        Return GetProperties()
    End Function

    Public Overrides Function GetPropertyOwner(pd As PropertyDescriptor) As Object
        Return Me
    End Function
End Class

Friend Class CustomPropertyDescriptor
    Inherits PropertyDescriptor

    Private ReadOnly Prop As CustomProperty

    Public Sub New(prop As CustomProperty)
        MyBase.New(prop.Name, {New CategoryAttribute(prop.Category), New DescriptionAttribute(prop.Description)})
        Me.Prop = prop
    End Sub

    Public Overrides ReadOnly Property ComponentType As Type
        Get
            Return GetType(CustomPropertyView)
        End Get
    End Property

    Public Overrides ReadOnly Property IsReadOnly As Boolean
        Get
            Return Prop.IsReadOnly
        End Get
    End Property

    Public Overrides ReadOnly Property PropertyType As Type
        Get
            Return If(Prop.Value Is Nothing, GetType(String), Prop.Value.GetType())
        End Get
    End Property

    Public Overrides Function GetValue(component As Object) As Object
        Return Prop.Value
    End Function

    Public Overrides Sub SetValue(component As Object, value As Object)
        Prop.Value = value
        OnValueChanged(component, EventArgs.Empty)
    End Sub

    Public Overrides Function CanResetValue(component As Object) As Boolean
        Return False
    End Function

    Public Overrides Sub ResetValue(component As Object)
    End Sub

    Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
        Return False
    End Function
End Class
