''' <summary>
''' Wraps a Single whose setter prints a debug trace when assigned NaN, infinity or zero, then
''' always stores the value unchanged.
''' </summary>
Public Class mySingle

    Private m_value As Single

    Property Value() As Single
        Get
            Return m_value
        End Get

        Set(ByVal Value As Single)

            If Single.IsNaN(Value) Then
                Debug.Print("NDPx : " & Convert.ToString(Value))
            End If

            If Single.IsInfinity(Value) Then
                Debug.Print("NDPx : " & Convert.ToString(Value))
            End If

            ' Negative zero also equals 0.0, so it is traced here too.
            If Value = 0.0 Then
                Debug.Print("Here 0")
            End If

            m_value = Value
        End Set
    End Property

End Class
