' Keeps a temperature in Celsius, accepts writes in either scale only within 0 to 90 °C, and
' reports a rejected write through ErrorMessage instead of an exception.
Imports ImsdDatabase
Public Class clsTemperature
    Private m_Temperature As Single
    Private m_ErrorMessage As String

    Public ReadOnly Property ErrorMessage() As String
        Get
            Return m_ErrorMessage
        End Get
    End Property

    Public Property Celsius() As Single
        Get
            Celsius = m_Temperature
        End Get
        Set(ByVal Value As Single)
            ' Cleared first so ErrorMessage reflects only the latest write; a rejected value
            ' leaves the previous temperature in place.
            m_ErrorMessage = ""
            If Value >= 0 And Value <= 90 Then
                m_Temperature = Value
            Else
                m_ErrorMessage = "Temperature must be between 0°C and  90°C "
            End If
        End Set
    End Property

    Public Property Farenheit() As Single
        Get
            Farenheit = 1.8 * m_Temperature + 32.0
        End Get
        Set(ByVal Value As Single)
            m_ErrorMessage = ""
            ' 32 to 194 °F is the same 0 to 90 °C range; writing 104 °F stores 40 °C.
            If Value >= 32 And Value <= 194 Then
                m_Temperature = (Value - 32.0) / 1.8
            Else
                m_ErrorMessage = "Temperature must be between 32°F and  194°F"
            End If
        End Set
    End Property
End Class
