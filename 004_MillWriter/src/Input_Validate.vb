Module Input_Validate
    Function IsNumber(ByVal StrNumber As String) As Boolean
        Try
            ' Any parse failure, including null or empty text, counts as not a number.
            Dim d As Double = Convert.ToDouble(StrNumber)
            Return True
        Catch e As Exception
            Return False
        End Try
    End Function

End Module
