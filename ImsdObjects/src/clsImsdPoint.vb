' Models one water stream: 51 ion concentrations plus flow, pressure, temperature, pH and ammonia
' values. TDS, conductivity, ionic strength, osmotic pressure and mineral saturation indices are
' derived from them using per-ion constants in the database object's IonsData table. Saturation
' results are cached in m_Saturation; the PH and Ion setters and the balancing code clear
' m_SatCalFlag, and the Saturations getter recomputes only then. SetTds and SetEconductivity
' rebuild the ion set from a single target value and recompute saturations at once. Some getters
' change state as they read: NH3 always does, and OsmoticPressure does when balancing.
Option Strict Off
Option Explicit On

Imports ImsdDatabase

Public Class clsImsdPoint
	''' <summary>
	''' Supplies the per-ion constant table IonsData(index, column) and the ion names; IonCaCO3 is
	''' the only member here that checks it for Nothing.
	''' </summary>
	Protected m_ImsdData As clsDatabase
	''' <summary>
	''' Fifty-one concentration slots, indexes 0 to 50; loops throughout run 0 To 50 and the array
	''' copies move 51 values.
	''' </summary>
	Private m_Ions(50) As Single
	Public Flow As clsFlow
	Public Pressure As clsPressure
	Private m_PH As Single
	Public Co2 As Single
    Public Property TotalAmmoniaAsN As Single
    Public Property NH3asNH3 As Single
    Public ReadOnly Property NH4asNH4 As Single
        Get
            Dim molarFractionOfNnAsNH3 As Single

            ' The fraction of ammonia nitrogen present as NH3 is 10^pH / (exp(6344 / T) + 10^pH),
            ' with T in kelvin; the rest is NH4, scaled by 18/14 from nitrogen to ion mass. At 25
            ' °C and pH 7 the fraction is about 0.0057, so a TotalAmmoniaAsN of 14 gives about
            ' 17.9 as NH4.
            molarFractionOfNnAsNH3 = TotalAmmoniaAsN * 10 ^ PH / (Math.Exp(6344 / (273.15 + Temperature.Celsius)) + 10 ^ PH)
            Dim nnAsNH4 As Single
            nnAsNH4 = TotalAmmoniaAsN - molarFractionOfNnAsNH3
            Return nnAsNH4 * 18 / 14
        End Get
    End Property

    ''' <summary>
    ''' Reading this property overwrites TotalAmmoniaAsN, backing it out from the NH4 ion
    ''' concentration, so EConductivity, which calls it, changes TotalAmmoniaAsN too. At 25 °C and
    ''' pH 7, an NH4 ion value of 18 is 14 as N; the NH4 share is about 0.9943, so the total becomes
    ''' about 14.08. That leaves 0.08 as N, returned as about 0.097 as NH3 (× 17/14).
    ''' </summary>
    Public ReadOnly Property NH3 As Single
        Get
            Dim meqOfInfluentAmmoniaAsNH4 As Single
            meqOfInfluentAmmoniaAsNH4 = (m_Ions(IonNames.NH4) * 14 / 18)
            Dim molarFractionOfNnAsNH3 As Single
            molarFractionOfNnAsNH3 = 10 ^ PH / (Math.Exp(6344 / (273.15 + Temperature.Celsius)) + 10 ^ PH)
            Dim nh4Fraction As Single
            nh4Fraction = 1 - molarFractionOfNnAsNH3
            'now calculate the total ammonia concentration
            TotalAmmoniaAsN = meqOfInfluentAmmoniaAsNH4 / nh4Fraction

            Dim nnAsNH3 As Single
            nnAsNH3 = TotalAmmoniaAsN - meqOfInfluentAmmoniaAsNH4

            'mg/l of Ammonia as NH3 
            Return nnAsNH3 * 17 / 14
        End Get
    End Property

    Public Property WaterType As WaterTypes = WaterTypes.None
	Public Property DP As New clsPressure
	Public Property Alkalinity As Single = 0
	Public Property Acidity As Single = 0
	Public Temperature As clsTemperature
	Public EcondTemp25Celsius As Boolean = False
	''' <summary>
	''' Cached result of CalculateSaturations; m_SatCalFlag says whether it still matches the
	''' current pH and ions.
	''' </summary>
	Private m_Saturation As clsSaturations
	Private m_SatCalFlag As Boolean = False
	Public SoftnerAsFeed As Boolean = False
	''' <summary>
	''' The saturation cache starts invalid, so the first read of Saturations runs
	''' CalculateSaturations.
	''' </summary>
	Public Sub New(ByRef ImsdData As clsDatabase)
		Flow = New clsFlow
		Pressure = New clsPressure
		Temperature = New clsTemperature
		Array.Clear(m_Ions, 0, 50)
		m_ImsdData = ImsdData 'database object
		m_SatCalFlag = False
		m_Saturation = New clsSaturations
	End Sub
	Property PH() As Single
		Get
			PH = m_PH
		End Get
		Set(ByVal Value As Single)
			' Non-finite or negative pH values are only written to debug output; they are still
			' stored and the saturation cache is still cleared.
			If Single.IsNaN(Value) Or Single.IsInfinity(Value) Or Single.IsNegativeInfinity(Value) Or Single.IsPositiveInfinity(Value) Then
				Debug.Print("PH : " & Value.ToString)
			End If
			If Value < 0 Then
				Debug.Print("PH : " & Value.ToString)
			End If
			m_PH = Value
			m_SatCalFlag = False
		End Set
	End Property
	''' <summary>
	''' As the Default property, point(i) yields the database's ion name for index i.
	''' </summary>
	Default ReadOnly Property IonName(ByVal index As Integer) As String
		Get
			IonName = m_ImsdData.IonsDataName(index)
		End Get
	End Property
	ReadOnly Property AtomicWeight(ByVal index As Integer) As Single
		Get
			' Column 4 of IonsData is the divisor this class uses to turn concentrations into
			' molar amounts in OsmoticPressure, IonicStrength and the saturations.
			AtomicWeight = m_ImsdData.IonsData(index, 4)
		End Get
	End Property
	ReadOnly Property Valency(ByVal index As Integer) As Single
		Get
			Valency = m_ImsdData.IonsData(index, 3)
		End Get
	End Property
	Property Ion(ByVal index As Integer) As Single
		Get
			Ion = m_Ions(index)
		End Get
		Set(ByVal Value As Single)
			' A NaN for index 24 or 45 is stored as 0; for any other index a NaN is logged and
			' discarded, keeping the previous value. An infinite value becomes 0 only at 24 or 45
			' and is stored as is elsewhere. Every write clears the saturation cache.
			If Single.IsNaN(Value) Then
                Debug.Print("Ion" & index.ToString & ":" & Value.ToString)
                If index = 45 Or index = 24 Then
                    m_Ions(index) = 0
                End If
            ElseIf (index = 45 Or index = 24) And Single.IsInfinity(Value) Then
                m_Ions(index) = 0
            Else
                m_Ions(index) = Value
			End If
			m_SatCalFlag = False
		End Set
	End Property
	Property IonCaCO3(ByVal index As Integer) As Single
		Get
			If m_ImsdData Is Nothing Then
				IonCaCO3 = 0
			Else
				' CaCO3 units are concentration × 50 / IonsData column 5, and the setter inverts
				' this; with no database the getter returns 0 and the setter stores 0.
				IonCaCO3 = m_Ions(index) * 50 / (m_ImsdData.IonsData(index, 5))
			End If
		End Get
		Set(ByVal Value As Single)
			If m_ImsdData Is Nothing Then
				m_Ions(index) = 0
			Else
				m_Ions(index) = (Value * m_ImsdData.IonsData(index, 5)) / 50
			End If
		End Set
	End Property

	''' <summary>
	''' Sums every slot except 24, 45 and 48, recomputed on each read.
	''' </summary>
	ReadOnly Property Tds() As Single
		Get
			Dim temp As Single
			Dim index As Integer
			temp = 0
			For index = 0 To 50
				If index <> 24 And index <> 45 And index <> 48 Then
					temp = temp + m_Ions(index)
				End If
			Next index
			If Single.IsInfinity(temp) Then
				Debug.Print("TDS Infinity")
			End If
			Tds = temp
		End Get
	End Property
	''' <summary>
	''' Clears all 51 slots, then seeds ion 31 at 0.1 and ion 2 with the matching amount in column-5
	''' terms. The rest of the target is split between ions 2 and 33 in proportion to their column-5
	''' values, so both carry equal CaCO3 equivalents: with column-5 values of 1 and 3, a remainder
	''' of 100 gives 25 and 75. The seeded amounts are added back, so Tds afterwards equals Value.
	''' </summary>
	Sub SetTds(ByVal Value As Single)
		'Find Hydrogen for charge balance 
		Dim NaWt As Single
		Dim HWt As Single
		Array.Clear(m_Ions, 0, 51)
		m_Ions(31) = 0.1
		m_Ions(2) = (0.1 / m_ImsdData.IonsData(31, 5)) * m_ImsdData.IonsData(2, 5)
		NaWt = m_Ions(2)
		Value = Value - (m_Ions(2) + 0.1)

		HWt = Val(Value / (m_ImsdData.IonsData(2, 5) + m_ImsdData.IonsData(33, 5)) * m_ImsdData.IonsData(2, 5))
		m_Ions(2) = HWt
		m_Ions(33) = Value - m_Ions(2)
		m_Ions(2) = m_Ions(2) + NaWt
		m_SatCalFlag = False
		CalculateSaturations()
	End Sub
	''' <summary>
	''' Builds the same seeded mix of ions 2, 31 and 33 as SetTds, then raises the split mass
	''' (Accuracy) from 1 in steps of 0.01. It stops once the EConductivity formula, without its
	''' ammonia term and rounding, reaches the reduced Value. There is no iteration cap; needing a
	''' split mass of 1000 takes about 100,000 passes, each looping over all 51 ions.
	''' </summary>
	Sub SetEconductivity(ByVal Value As Single)
		Dim Accuracy, HWt, NaWt As Single
		Dim tempTDS As Single
		Dim index As Integer
		Array.Clear(m_Ions, 0, 51)
		m_Ions(31) = 0.1
		m_Ions(2) = (0.1 / m_ImsdData.IonsData(31, 5)) * m_ImsdData.IonsData(2, 5)
		NaWt = m_Ions(2)
		Value = Value - (m_Ions(2) + 0.1)
		Accuracy = 1
		Do
			HWt = Val(Accuracy / (m_ImsdData.IonsData(2, 5) + m_ImsdData.IonsData(33, 5)) * m_ImsdData.IonsData(2, 5))
			m_Ions(2) = HWt
			m_Ions(33) = Accuracy - m_Ions(2)
			m_Ions(2) = m_Ions(2) + NaWt
			tempTDS = 0
			For index = 0 To 50
				tempTDS = tempTDS + (m_Ions(index) * m_ImsdData.IonsData(index, 16) / m_ImsdData.IonsData(index, 5))
			Next
			If tempTDS > 1000 Then
				tempTDS = tempTDS / System.Math.Log(System.Math.Log10(0.5 * tempTDS)) + (0.05 * tempTDS)
			End If
			tempTDS = tempTDS + (349.0# * Ion(IonNames.H))
			tempTDS = tempTDS + (198.0# * Ion(IonNames.OH))
			If tempTDS >= Value Then
				Exit Do
			Else
				Accuracy = Accuracy + 0.01
			End If
		Loop
		m_SatCalFlag = False
		CalculateSaturations()
	End Sub
	''' <summary>
	''' Both overloads copy 51 values straight into the array, bypassing the Ion setter's NaN
	''' handling and leaving m_SatCalFlag unchanged.
	''' </summary>
	Sub CopyIons(ByVal srcIons As Single())
		Array.Copy(srcIons, m_Ions, 51)
	End Sub
	Sub CopyIons(ByVal srcInput As clsSegment)
		Array.Copy(srcInput.m_Ions, m_Ions, 51)
	End Sub
	''' <summary>
	''' Copies through the public setters, so PH and Ion clear the saturation cache; flow passes
	''' through gallons per day and pressure through psi. DP, EcondTemp25Celsius and the saturation
	''' cache are not copied.
	''' </summary>
	Sub CopyData(ByVal srcPoint As clsImsdPoint)
		With srcPoint
			Flow.Value(FlowUnits.GallonsPerDay) = .Flow.Value(FlowUnits.GallonsPerDay)
            Pressure(PressureUnits.PSI) = .Pressure(PressureUnits.PSI)
            PH = .PH
			Co2 = .Co2
            Temperature.Celsius = .Temperature.Celsius
            Alkalinity = .Alkalinity
			Acidity = .Acidity
			Dim index As Integer
			For index = 0 To 50
				Ion(index) = .Ion(index)
			Next index
			WaterType = .WaterType
			SoftnerAsFeed = .SoftnerAsFeed

			TotalAmmoniaAsN = .TotalAmmoniaAsN
			NH3asNH3 = .NH3asNH3

		End With
	End Sub

	''' <summary>
	''' With AutoBalance True, this getter first changes the ions in the same way as AutoBalance.
	''' The pressure in psi is 0.0011266 × T(K) × Σ(ion / column 4 × column 6) / R; with R ≈ 1, a
	''' sum of 0.1 at 25 °C gives about 0.0336 psi.
	''' </summary>
	ReadOnly Property OsmoticPressure(Optional ByVal AutoBalance As Boolean = False) As clsPressure
		Get
			Dim sum, Cations, Anions, R, Y As Single
			Dim index As Integer
			Dim Op As New clsPressure
			sum = 0
			Cations = 0
			Anions = 0
			R = 1.0000004
            Y = 0
			If AutoBalance Then
				For index = 0 To 28
					Cations = Cations + (Ion(index) / m_ImsdData.IonsData(index, 5) * 50)
				Next
				For index = 29 To 47
					Anions = Anions + (Ion(index) / m_ImsdData.IonsData(index, 5) * 50)
				Next
				If Cations - Anions > 0 Then
					m_Ions(33) = m_Ions(33) + (((Cations - Anions) * m_ImsdData.IonsData(33, 5)) / 50)
				Else
					m_Ions(2) = m_Ions(2) + (((Anions - Cations) * m_ImsdData.IonsData(2, 5)) / 50)
				End If
				m_SatCalFlag = False
			End If
			Y = Tds
			For index = 0 To 50
				sum = sum + (Ion(index) / m_ImsdData.IonsData(index, 4) * m_ImsdData.IonsData(index, 6))
			Next
            Op(PressureUnits.PSI) = 0.0011266000000000002 * (Temperature.Celsius + 273.15) * sum / R
			OsmoticPressure = Op
		End Get
	End Property

	''' <summary>
	''' Each ion adds concentration × column 16 / column 5. Above 1000 the total is reshaped as Y /
	''' ln(log10(Y/2)) + 0.05Y, so 2000 becomes 2000 / ln 3 + 100 ≈ 1920.5. The H, OH and 7.4 × √NH3
	''' terms are then added, and the result is rounded to one decimal through a string round trip.
	''' </summary>
	ReadOnly Property EConductivity() As Single
		Get
			Dim Y As Single
			Dim ionindex As Integer
			Y = 0
			For ionindex = 0 To 50
				Y = Y + Ion(ionindex) * m_ImsdData.IonsData(ionindex, 16) / m_ImsdData.IonsData(ionindex, 5)
			Next ionindex

			If Y > 1000 Then
				Y = Y / System.Math.Log(System.Math.Log10(0.5 * Y)) + (0.05 * Y)
			End If
			Y = Y + (349.0# * Ion(IonNames.H))
			Y = Y + (198.0# * Ion(IonNames.OH))
			'NH4+ conductivity contribution  as conductivity contribution for NH4+ = 7.4*SQR(mg.ion.NH3)
			Y = Y + (7.4 * (NH3 ^ 0.5))
			EConductivity = CSng(Y.ToString("0.0"))

		End Get
	End Property

	''' <summary>
	''' I = ½ Σ c z², with c = ion / column 4 / 1000 and z from column 3: an ion at 40 with a
	''' column-4 value of 40 and valency 2 adds 0.001 × 4 = 0.004, halved to 0.002. With no As
	''' clause the property returns Object, so callers' arithmetic on it is late-bound.
	''' </summary>
	ReadOnly Property IonicStrength()
		Get
			Dim Y As Single
			Dim ionindex As Integer
			Y = 0
			For ionindex = 0 To 50
				Y = Y + (Ion(ionindex) / m_ImsdData.IonsData(ionindex, 4) / 1000 * m_ImsdData.IonsData(ionindex, 3) * m_ImsdData.IonsData(ionindex, 3))
			Next
			Y = Y / 2
			IonicStrength = Y
		End Get
	End Property

	''' <summary>
	''' Sets the cache flag first, then fills each field of m_Saturation from the current ions, pH
	''' and temperature. Each index falls back to 0 when one of its key inputs (an ion, pH,
	''' temperature or ionic strength) is zero. IonicStrength is recomputed at each use.
	''' </summary>
	Sub CalculateSaturations()
        m_SatCalFlag = True

        'DECLARATIONS
        'C = concentration (mg/l)
        'Ksp = solubility product
        'I = ionic strength

        'CaSO4 (CALCIUM SULFATE)
        'http://www.physicalgeography.net/fundamentals/6l.html
		If m_Ions(0) = 0 Or m_Ions(32) = 0 Or Temperature.Celsius = 0 Then
			m_Saturation.CaSO4 = 0
		Else
			' The molar ion product of ions 0 and 32 is divided by a Ksp that scales with
			' (T/25)^0.152 and I^0.75; BaSO4 and SrSO4 below follow the same pattern with their
			' own constants.
			m_Saturation.CaSO4 = ((0.0001 * m_Ions(0) * m_Ions(32)) / (m_ImsdData.IonsData(0, 4) * m_ImsdData.IonsData(32, 4))) / ((Temperature.Celsius / 25.0) ^ 0.152 * 0.0018 * IonicStrength ^ 0.75)
		End If
		'BaSO4 (BARIUM SULFATE)
		'http://www.scholarpedia.org/article/Ba_in_the_ocean
		If m_Ions(32) = 0 Or m_Ions(5) = 0 Or Temperature.Celsius = 0 Then
			m_Saturation.BaSO4 = 0
		Else
			m_Saturation.BaSO4 = ((0.0001 * m_Ions(5) * m_Ions(32)) / (m_ImsdData.IonsData(5, 4) * m_ImsdData.IonsData(32, 4))) / (6.984375E-09 * IonicStrength ^ 0.86)
		End If

		'SrSO4 (STRONTIUM SULFATE)
		'http://www.scholarpedia.org/article/Sr_in_the_ocean
		If m_Ions(32) = 0 Or m_Ions(6) = 0 Or Temperature.Celsius = 0 Then
			m_Saturation.SrSO4 = 0
		Else
			m_Saturation.SrSO4 = ((0.0001 * m_Ions(6) * m_Ions(32)) / (m_ImsdData.IonsData(6, 4) * m_ImsdData.IonsData(32, 4))) / ((Temperature.Celsius / 25.0) ^ 0.147 * 0.00001325 * IonicStrength ^ 0.76)
		End If

        'CaF2 (CALCIUM FLUORIDE)
        If IonicStrength = 0 Or m_Ions(0) = 0 Or m_Ions(34) = 0 Or Temperature.Celsius = 0 Then
			m_Saturation.CaF2 = 0
		Else
			Dim Ei, f1, f2, Ksp_CaF2, KspTemp As Single
			Dim ATCa, ATF As Single
			Ei = 0.00198719
			Ksp_CaF2 = 2.5118864E-11
			ATCa = m_ImsdData.IonsData(0, 4)
			ATF = m_ImsdData.IonsData(34, 4)
			' Ksp is adjusted from its 298.15 reference, and f1 and f2 are activity coefficients
			' of the form 10^-(a√I/(1+b√I) − 0.2I). The saturation is the activity product Ca·F²
			' over Ksp, times 100.
			KspTemp = Ksp_CaF2 * 10 ^ (-1.788970907511941 * Ei * (1 / Temperature.Celsius - 1 / 298.15))
			f1 = 10 ^ -((2 * Math.Sqrt(IonicStrength)) / (1 + (1.4 * Math.Sqrt(IonicStrength))) - (0.2 * IonicStrength))
			f2 = 10 ^ -((0.5 * Math.Sqrt(IonicStrength)) / (1 + Math.Sqrt(IonicStrength)) - (0.2 * IonicStrength))
			m_Saturation.CaF2 = ((m_Ions(0) / (ATCa * 1000)) * f1 * ((m_Ions(34) / (ATF * 1000) * f2) ^ 2)) / KspTemp
			m_Saturation.CaF2 = m_Saturation.CaF2 * 100
		End If

		'Ca_PO4 (CALCIUM PHOSPHATE)
        'B : activity coefficient Z+Z-
        'D : density of water
        'E : debye huckel limiting law slope Z+Z-
        'Ei : enthalpy unit
        'Ksp : solubility product 
        'T : temperature K
		If IonicStrength = 0 Or m_Ions(0) = 0 Or m_Ions(36) = 0 Or PH = 0 Then
			m_Saturation.Ca_PO4 = 0
		Else
			Dim ATCa, ATPo4 As Single
			Dim B, Y, D, T, E, Ei, LogKspCa3Po42 As Single
			Dim AD_HPO4, Ka1, Ka2, Ka3 As Single
			Dim CCa, CPo4, CH_1, GammaCa, GammaPo4, LogAD_CaHPO4 As Single

			ATCa = m_ImsdData.IonsData(0, 4)
			ATPo4 = m_ImsdData.IonsData(36, 4)
			T = 273.16 + Temperature.Celsius
			Ei = 647.27 - T
			' B and D, both functions of kelvin T, give the slope E; the activity coefficients are
			' then 10^-(z² E (√I/(1+√I) − 0.2I)), with z = 2 for Ca and 3 for PO4.
			B = (3.1975 + (-0.315154 * Ei ^ (1 / 3)) + (-0.001203374 * Ei) + (7.48908E-13 * Ei ^ 4)) / (1 + (0.1342489 * Ei ^ (1 / 3)) + (-0.003946263 * Ei))
			D = 5321 / T + 233.76 - 0.929 * T + 0.001417 * T ^ 2 - 8.292E-07 * T ^ 3
			E = 1.17202 * B ^ 0.5 * (23375.2 / D / T) ^ 1.5 / 2.303
            Y = IonicStrength ^ 0.5
            GammaCa = 10 ^ (-((Y / (Y + 1)) - 0.2 * IonicStrength) * 2 * 2 * E)
			CCa = m_Ions(0) / ATCa / 1000
			CPo4 = m_Ions(36) / ATPo4 / 1000
			CH_1 = 10 ^ -PH
            GammaPo4 = 10 ^ (-((Y / (Y + 1)) - 0.2 * IonicStrength) * 3 * 3 * E)
			' Ei is reused here as the temperature term for log Ksp and no longer holds 647.27 −
			' T.
			Ei = (298.16 - T) / (1.3645288136312 * T)
			Ka1 = 0.0063095735
			Ka2 = 6.309573E-08
			Ka3 = 4.786301E-13
			' Only the HPO4 share of total phosphate counts. Taking HPO4 as reference, the species
			' sum to 1 + Ka3/H + H/Ka2 + H²/(Ka1 Ka2), and multiplying through by H gives this
			' denominator.
			AD_HPO4 = CPo4 * CH_1 / (Ka3 + CH_1 + CH_1 ^ 2 / Ka2 + CH_1 ^ 3 / (Ka1 * Ka2))
			' The result is log10 of Ca^5 · HPO4^3 / H^4 in activities, minus log Ksp, divided by
			' 4.
			LogAD_CaHPO4 = (Math.Log10(((CCa * GammaCa) ^ 5) * (AD_HPO4 * GammaPo4) ^ 3 / (CH_1 ^ 4)))
			LogKspCa3Po42 = (-3.421 - (-36.155 * Ei))
			Dim S As Single = LogAD_CaHPO4 - LogKspCa3Po42
			m_Saturation.Ca_PO4 = S
			m_Saturation.Ca_PO4 = m_Saturation.Ca_PO4 / 4
        End If

        'SiO2 (SILICA) 
        'solubility of silica in natural waters
        If Temperature.Celsius = 0 Or PH = 0 Or m_Ions(49) = 0 Then
            m_Saturation.SiO2 = 0
        Else
            Dim A As Single = Math.Log(PH) + 0.307695043 * PH ^ 2.5
            Dim B As Single = -0.27649494 - 0.4155243 * PH ^ 2 * Math.Log(PH)
            Dim C As Single = Math.Exp(A * B)
            Dim D As Single = 75 + 2 * Temperature.Celsius
            Dim E As Single
            E = Math.Exp(C * D)
            Dim F As Single
            F = 100.0# * m_Ions(49)
            ' Percent of a silica solubility that rises with temperature as 75 + 2T and is scaled
            ' in pH by exp(−0.2765 − 0.4155 pH² ln pH + 0.3077 pH^2.5).
            m_Saturation.SiO2 = (100.0# * m_Ions(49)) / ((75 + 2 * Temperature.Celsius) * Math.Exp(-0.27649494 - 0.4155243 * PH ^ 2 * Math.Log(PH) + 0.307695043 * PH ^ 2.5))
        End If

        ' Langelier pHs = 9.3 + A + B − (C + D), built from log TDS, log kelvin, and the logs of
        ' calcium and alkalinity as CaCO3; Tds is positive here because ion 0 is nonzero.
        If m_Ions(0) = 0 Or Temperature.Celsius = 0 Or PH = 0 Or m_Ions(31) = 0 Then
			m_Saturation.Langlier = 0
            m_Saturation.StiffDavis = 0
            m_Saturation.Ryznar = 0
            m_Saturation.CCPP = 0
        Else
            Dim A, B, C, D, Csf, LC, pHc, pK1, R As Single
            Dim RS_temp2, RS_temp3, RS_temp4, RS_temp5, RS_temp6 As Single
            Dim pCa, pAlk As Single
            'TDS term
            A = (Math.Log10(Tds) - 1) / 10
            'Temperature term
            B = (-13.12 * Math.Log10(Temperature.Celsius + 273)) + 34.55
            'Calcium term
            C = Math.Log10(IonCaCO3(0)) - 0.4
            'Alkalinity term
            D = Math.Log10(IonCaCO3(31))
            'Saturation value
            Csf = (9.3 + A + B) - (C + D)
            'Final Langelier Index result
            m_Saturation.Langlier = PH - Csf
            ' Stiff-Davis uses a fixed pK of 3.22, with pCa and pAlk as negative logs of molar
            ' calcium and alkalinity; Ryznar reuses both together with R.
            pK1 = 3.22
            pCa = -System.Math.Log10(m_Ions(0) / m_ImsdData.IonsData(0, 4) / 1000)
            pAlk = -System.Math.Log10(m_Ions(31) / m_ImsdData.IonsData(31, 4) / 1000)
            m_Saturation.StiffDavis = PH - pCa - pAlk - pK1
            R = Math.Log10(Tds) / 13 + 1.95 + 0.012 * (48 - 1.8 * Temperature.Celsius)
            m_Saturation.Ryznar = -PH + 2 * (pAlk + pCa + R)

            'Calcium Carbonate Precipitation Potential(CCP) 
            pHc = PH
            ' For CCPP, the fixed RS_temp3 to RS_temp6 constants are the ones used in the
            ' bisection below.
            LC = IonCaCO3(31)
            RS_temp2 = m_Ions(0)
            RS_temp3 = 4.73862E-07
            RS_temp4 = 6.26616E-11
            RS_temp5 = 1.01467E-08
            RS_temp6 = 7.81279E-15

            Dim E, Ti, K1, K2, KW, CA_CA As Single
            Dim S_temp1, S_temp2, S_temp3, S_temp4, S_temp5, S_temp6, S_temp7, S_temp8B, S_temp9, S_temp10 As Single
            Dim CCPP_tolerance, CCPP_temp1, X, H_temp As Single
            Dim iteration As Integer
            Ti = Temperature.Celsius + 273.15
            CA_CA = RS_temp2 / 40000
            K1 = 356.309 - (21834.4 / Ti) - 126.834 * Math.Log10(Ti) + 0.06092 * Ti + 1684915 / Ti ^ 2
            K2 = 107.887 - 5151.8 / Ti - 38.926 * Math.Log10(Ti) + 0.032528 * Ti + 563713.9 / (Ti ^ 2)
            KW = -6.088 + 4471.0# / Ti + 0.01706 * Ti
            E = 10 ^ -pHc
            S_temp6 = (E * E) + (E * RS_temp3) + (RS_temp3 * RS_temp4)
            S_temp7 = ((E * RS_temp3) + (2 * RS_temp3 * RS_temp4)) / S_temp6
            S_temp10 = RS_temp6 / E - E
            S_temp5 = LC / 50000
            S_temp2 = (S_temp5 - S_temp10) / S_temp7
            S_temp1 = S_temp2 * 1000
            CCPP_tolerance = S_temp1 * 12
            ' Bisection on X starts at 7 with a step of 0.5 halved 25 times, so X stays between 6
            ' and 8, and the sign of S_temp8B picks the direction. The final iteration's
            ' CCPP_temp1, times 100000, becomes CCPP.
            X = 7
            H_temp = 0.5
            For iteration = 1 To 25
                S_temp3 = 10 ^ -X
                S_temp6 = (S_temp3 * S_temp3) + (S_temp3 * RS_temp3) + (RS_temp3 * RS_temp4)
                S_temp7 = ((S_temp3 * RS_temp3) + (2 * RS_temp3 * RS_temp4)) / S_temp6
                S_temp9 = RS_temp3 * RS_temp4 / S_temp6
                S_temp4 = RS_temp6 / S_temp3 - S_temp3
                CCPP_temp1 = (S_temp2 * S_temp7 + S_temp4 - S_temp5) / (S_temp7 - 2)
                S_temp8B = 1 - (CA_CA - CCPP_temp1) * (S_temp2 - CCPP_temp1) * S_temp9 / RS_temp5
                If S_temp8B < 0 Then
                    X = X - H_temp
                Else
                    X = X + H_temp
                End If
                H_temp = H_temp / 2
            Next
            m_Saturation.CCPP = CCPP_temp1 * 100000
		End If
	End Sub
	''' <summary>
	''' Recomputes only after PH, Ion or balancing has cleared the flag; otherwise it returns the
	''' same clsSaturations object, which later recalculations update in place.
	''' </summary>
	ReadOnly Property Saturations() As clsSaturations
		Get
			If Not m_SatCalFlag Then CalculateSaturations()
			Saturations = m_Saturation
		End Get
	End Property
	''' <summary>
	''' Cations are indices 0 to 28 and anions 29 to 47, both in CaCO3 units (× 50 / column 5);
	''' indices 48 to 50 are left out. Excess cations are added to ion 33 and excess anions to ion
	''' 2: cations of 120 and anions of 100 add 20 × column 5 / 50 to ion 33.
	''' </summary>
	Sub AutoBalance()
		Dim Cations As Single
		Dim Anions As Single
		Dim index As Integer
		Cations = 0
		Anions = 0
        For index = 0 To 28
			Cations = Cations + (Ion(index) / m_ImsdData.IonsData(index, 5) * 50)
		Next
		For index = 29 To 47
			Anions = Anions + (Ion(index) / m_ImsdData.IonsData(index, 5) * 50)
		Next
        If Cations <> Anions Then
            If Cations - Anions > 0 Then
                m_Ions(33) = m_Ions(33) + (((Cations - Anions) * m_ImsdData.IonsData(33, 5)) / 50)
            Else
                m_Ions(2) = m_Ions(2) + (((Anions - Cations) * m_ImsdData.IonsData(2, 5)) / 50)
            End If
            m_SatCalFlag = False
        End If
    End Sub
End Class
