''' <summary>
''' Splits the comma lists of a project file.
''' </summary>
Module Fields

    ''' <summary>
    ''' The number of fields in text, for example 3 for "a,b,c" with separator ",".
    ''' </summary>
    Public Function CountFields(ByVal text As String, ByVal separator As String) As Integer
        Return Split(text, separator).Length
    End Function

    ''' <summary>
    ''' Field n of text, counted from 1; "" when there is no such field.
    ''' </summary>
    Public Function NthField(ByVal text As String, ByVal separator As String, ByVal n As Integer) As String
        Dim fields() As String = Split(text, separator)
        If n < 1 Or n > fields.Length Then Return ""
        Return fields(n - 1)
    End Function

End Module
