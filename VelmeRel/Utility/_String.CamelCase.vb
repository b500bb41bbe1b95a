Namespace VelmeRel.Utility

    Partial Public Class _String

        ''' <summary>
        ''' "BlowerAndExhaustOn" gives "Blower And Exhaust On": a space before each capital that follows a lower-case
        ''' letter or digit.
        ''' </summary>
        Public Shared Function FromCamelCase(ByVal text As String) As String
            Return System.Text.RegularExpressions.Regex.Replace(text, "(?<=[a-z0-9])(?=[A-Z])", " ")
        End Function

        ''' <summary>
        ''' "Blower And Exhaust On" gives "BlowerAndExhaustOn": each word starts with a capital and the spaces go.
        ''' </summary>
        Public Shared Function ToCamelCase(ByVal text As String) As String
            Dim words() As String = text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Return String.Concat(words.Select(Function(w) Char.ToUpper(w(0)) & w.Substring(1)))
        End Function

    End Class

End Namespace
