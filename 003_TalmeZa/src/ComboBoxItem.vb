''' <summary>
''' Holds a pair of strings, a name and a value, each kept in its own private field and read or
''' replaced through a property of the same name.
''' </summary>
Public Class ComboBoxItem

    Private _value As String
    Private _name As String

    Public Property name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    Public Property value() As String
        Get
            Return _value
        End Get
        Set(ByVal value As String)
            _value = value
        End Set
    End Property
End Class
