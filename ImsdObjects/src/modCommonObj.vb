Imports System.Globalization

Module modCommonObj

    Public Function ConvertComma(ByVal value As String) As Single

        ' The value is parsed with the current culture first. If this throws, the separator swap
        ' below is still tried, and the exception reaches the caller only if that fails too.
        Dim firstError As Exception = Nothing
        Try
            ConvertComma = CType(value, Single)
        Catch ex As Exception
            firstError = ex
        End Try

        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            Try
                ' Under a comma culture "1.5" becomes "1,5" and reads as 1.5. If the swapped text
                ' fails to parse, the first result stands.
                ConvertComma = Convert.ToSingle(value.Replace(".", ","))
                firstError = Nothing

            Catch ex As Exception
            End Try
        ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." Then
            Try
                ConvertComma = Convert.ToSingle(value.Replace(",", "."))
                firstError = Nothing

            Catch ex As Exception
            End Try
        End If

        If firstError IsNot Nothing Then Throw firstError

    End Function

End Module
