Module B03_Functions

    ''' <summary>
    ''' True for a whole number written in digits, with an optional leading minus. It does not
    ''' check the range, so callers catch an overflowing CInt themselves.
    ''' </summary>
    Public Function IsInteger(ByVal text As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(text, "^-?[0-9]+$")
    End Function

End Module
