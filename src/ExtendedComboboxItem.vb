''' <summary>
''' Holds a display text, an integer value and an optional description, and shows only the text when
''' converted to a string.
''' </summary>
Public Class ExtendedComboboxItem
    Public ItemValue As Integer
    Public ItemText As String
    Public ItemDesc As String

    Public Sub New(ByVal strText As String, ByVal intValue As Integer, Optional ByVal strDesc As String = "")
        ItemValue = intValue
        ItemText = strText
        ItemDesc = strDesc
    End Sub

    ''' <summary>
    ''' List controls such as a ComboBox call ToString to draw each entry, so only ItemText appears.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return ItemText
    End Function
End Class
