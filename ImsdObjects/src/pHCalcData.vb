' Holds the inputs and working values of a pH calculation as public Single fields, with no
' behaviour of its own. It covers alkalinity, acidity, carbonate, hydroxide and borate species in
' numbered variants, and added NaOH, H2SO4 and HCl.
Option Strict Off
Option Explicit On

Public Class pHCalcData
	Inherits Object

	Public A As Single
	Public Acidity As Single
	Public Alkalinity As Single
	Public ALPHA As Single
	Public B As Single
	Public BOH4_1 As Single
	Public BOH4_2 As Single
	Public BOH4_3 As Single
	Public BT_1 As Single
	Public BT_2 As Single
	Public C As Single
	Public C1 As Single
	Public CO2_1 As Single
	Public CO2_2 As Single
	Public CO2_3 As Single
	Public CO3_1 As Single
	Public CO3_2 As Single
	Public CO3_3 As Single
	Public H_1 As Single
	Public H_2 As Single
	Public H_3 As Single
	Public HCO3_1 As Single
	Public HCO3_2 As Single
	Public HCO3_3 As Single
	Public OH_1 As Single
	Public OH_2 As Single
	Public OH_3 As Single
	Public S As Single
	''' <summary>
	''' The pK and K values are separate fields, and nothing here keeps each pair consistent.
	''' </summary>
	Public pK1 As Single
	Public K1 As Single
	Public pK2 As Single
	Public K2 As Single
	Public LNKB As Single
	Public KB As Single
	Public NAOH As Single
	Public H2SO4 As Single
	Public HCL As Single

	Public Sub New()
		MyBase.New()
    End Sub
End Class
