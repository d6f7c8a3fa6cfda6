''' <summary>
''' A list item that shows its name and carries a value.
''' </summary>
Public Class NameValue
    Public Name As String
    Public Value As Object

    Public Sub New(ByVal name As String, ByVal value As Object)
        Me.Name = name
        Me.Value = value
    End Sub

    Public Overrides Function ToString() As String
        Return Name
    End Function
End Class
