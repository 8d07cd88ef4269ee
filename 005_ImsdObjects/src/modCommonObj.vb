Imports System.Globalization

Module modCommonObj

    Public Function ConvertComma(ByVal value As String) As Single

        ' The value is parsed with the current culture first. If this throws, the exception
        ' reaches the caller and the separator swap below is never tried.
        ConvertComma = CType(value, Single)

        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            Try
                ' Under a comma culture "1.5" becomes "1,5" and reads as 1.5. If the swapped text
                ' fails to parse, the first result stands.
                ConvertComma = Convert.ToSingle(value.Replace(".", ","))

            Catch ex As Exception
            End Try
        ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." Then
            Try
                ConvertComma = Convert.ToSingle(value.Replace(",", "."))

            Catch ex As Exception
            End Try
        End If

    End Function

End Module
