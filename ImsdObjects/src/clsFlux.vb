''' <summary>
''' Holds one flux value stored as gallons per square foot per day (gfd) and converts it to litres
''' per square metre per hour (lmh) on access. Value and the default Item property take a FluxUnits
''' enum, ValueInUnits takes "lmh" or "gfd"; all read and write the same stored number.
''' </summary>
Public Class clsFlux

    Private m_Flux As Single = 0.0

    Public Sub New()

    End Sub
    Public Property Value(Optional ByVal FluxUnit As FluxUnits = FluxUnits.gfd) As Single
        Get
            Select Case FluxUnit
                Case FluxUnits.lmh
                    ' Dividing by this factor turns gfd into lmh, so 10 gfd reads as about 16.98
                    ' lmh; the setter multiplies by the same factor to go back.
                    Return m_Flux / 0.58908079879832
                Case FluxUnits.gfd
                    Return m_Flux
                Case Else
                    Return 0
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case FluxUnit
                Case FluxUnits.lmh
                    m_Flux = value * 0.58908079879832
                Case FluxUnits.gfd
                    m_Flux = value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Lets callers write x(unit) for Value(unit).
    ''' </summary>
    Default Public Property Item(ByVal FluxUnit As FluxUnits) As Single
        Get
            Return Value(FluxUnit)
        End Get
        Set(ByVal value As Single)
            Me.Value(FluxUnit) = value
        End Set
    End Property
    Public Overrides Function ToString() As String
        Dim nDigits As Integer = 0
        ' Fewer decimals are kept as the value grows: 250.4 rounds to 250, 12.345 to 12.3, 1.2345
        ' to 1.23 and 0.12345 to 0.123; zero and negative values get three digits.
        Select Case m_Flux
            Case >= 100

            Case >= 10
                nDigits = 1
            Case >= 1
                nDigits = 2
            Case Else
                nDigits = 3
        End Select

        ' The rounded Single is turned into the returned String by implicit conversion.
        Return CSng(Math.Round(m_Flux, nDigits))
    End Function
    ''' <summary>
    ''' Unlike Value, this defaults to lmh, so calling it with no argument gives lmh rather than the
    ''' stored gfd.
    ''' </summary>
    Public Property ValueInUnits(Optional FluxUnitString As String = "lmh") As Single
        Get
            Select Case FluxUnitString
                Case "lmh"
                    Return m_Flux / 0.58908079879832
                Case "gfd"
                    Return m_Flux
                Case Else
                    Return 0.0#
            End Select
        End Get
        Set(value As Single)
            Select Case FluxUnitString
                Case "lmh"
                    m_Flux = value * 0.58908079879832
                Case "gfd"
                    m_Flux = value
            End Select
        End Set
    End Property
End Class
