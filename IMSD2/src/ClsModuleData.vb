''' <summary>
''' Holds one module's water-chemistry record: which stream it is (pass, module number, kind, flow,
''' recovery), its temperature, pH, boron, TDS and carbonate figures, numbered carbonate and borate
''' equilibrium terms, dose and ionic-strength values, and a nested set of post-treatment chemical
''' amounts. It has only public fields and no methods, so callers fill and read it directly and no
''' call order applies.
''' </summary>
Public Class ClsModuleData
    Public passNo As Short
    Public moduleNo As Short
    Public flow, Recovery As Double
    Public Enum ModuleType
        RawWater = 1
        Permeate = 2
        Concentrate = 3
        MixWater = 4
    End Enum
    ''' <summary>
    ''' An unset modType holds 0, which matches no ModuleType member.
    ''' </summary>
    Public modType As ModuleType
    Public Enum CalcTCFlag
        HCO3 = 1
        CO2 = 2
        CO3 = 2
        Alkalinity = 3
        ' Fits total carbon to the HCO3 the caller supplies.
        CO2only = HCO3
    End Enum
    Public tcFlag As CalcTCFlag
    Public Temp, pH, Boron, TDS As Double
    Public HCO3, Acidity, Alkalinity As Double
    Public H_1, H_2, H_3, HCO3_1, HCO3_2, HCO3_3, CO3_1, CO3_2, CO3_3, CO2_1, CO2_2, CO2_3, OH_1, OH_2, OH_3, _
           BT_1, BT_2, BOH4_1, BOH4_2, BOH4_3, S, C1, pK1, K1, pK2, K2, A, B, C, LNKB, KB, ALPHA As Double
    ''' <summary>
    ''' Nothing in this class sets or clears the flag, so a reused instance keeps any earlier True.
    ''' </summary>
    Public ErrorInCalculation As Boolean = False
    Public NAOH, H2SO4, HCL, IonicStrength As Double
    Public Class PTChemicals
        Public PTNaOH_Ppm, PTNaOH_CC, PTNaOH_Acidity, PTNaOH_Alkalinity As Double
        Public PTNaHCO3_Ppm, PTNaHCO3_CC, PTNaHCO3_Acidity, PTNaHCO3_Alkalinity As Double
        Public PTNa2CO3_Ppm, PTNa2CO3_CC, PTNa2CO3_Acidity, PTNa2CO3_Alkalinity As Double
        Public PTCaOH2_Ppm, PTCaOH2_CC, PTCaOH2_Acidity, PTCaOH2_Alkalinity As Double
        Public PTH2SO4_Ppm, PTH2SO4_CC, PTH2SO4_Acidity, PTH2SO4_Alkalinity As Double
        Public PTHCl_Ppm, PTHCl_CC, PTHCl_Acidity, PTHCl_Alkalinity As Double
        Public PTCO2_Ppm, PTCO2_CC, PTCO2_Acidity, PTCO2_Alkalinity As Double
        Public PTTotal_CC, PTTotal_Acidity, PTTotal_Alkalinity As Double
    End Class
    ''' <summary>
    ''' Created with each record, so PTChemical starts non-Nothing with every amount at zero.
    ''' </summary>
    Public PTChemical As New PTChemicals
End Class
