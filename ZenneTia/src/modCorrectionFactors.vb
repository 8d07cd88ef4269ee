Public Module modCorrectionFactors

    ''' <summary>
    ''' Returns its results through sp_esp and SWC6_tds_Corr_fact. rec and Temperature are only used
    ''' for SWC6-LD codes.
    ''' </summary>
    Public Sub Membrane_tds_CorrectionFactors(ByRef rec As Single, ByRef sp_esp As Single, ByVal sptds As Single, ByVal MembraneId As Integer, ByRef c_ImsdData As ImsdDatabase.clsDatabase, ByRef SWC6_tds_Corr_fact As Single, ByVal Temperature As Single)
        'Dead-end flow correction factor for tds > 20000 for CPA element
        'FIX CPA4/CPA5 FLUX VS SPTDS RESPONSE AS PER FIELD TEST.
        'correction factor may be represented as c*(sptds)^d for
        ' 0 < sptds < 20000
        'Temp flux data suggest c*(sptds)^d with c = 5E-5, d = 0 for
        'tds > 20000.
        'Above EQN fit CPA/ESPA1/ESPA2/ data fairly well in 0-15000
        'range, but coefficient c changes from 5.83E-5 to 2.58E-05 with
        'tds changing from 0-10000 to 10001-20000. Also, maximum flux
        'shift occurs at 3350 mg/l for ESPA2 element (vs 800 for Esp).
        'Two Exponential Eqn was arrived at by first fixing slope of lnSP
        'vs ln(sptds) from max response, then fixing shifts using change
        'of slopes between one regime to other. These slopes and shifts
        'were then used in in two pieces, max slope part and change of
        'slope part. Test responses obtained with these two Exponential
        'eqn. is good as it changes at right sptds value for all three
        '(CPA4/CPA5/ESPA1/ESPA2) elements.
        Dim c_Elements As ImsdDatabase.clsElements
        c_Elements = c_ImsdData.ElementList.ElementDataByID(MembraneId)
        'get the flt family so e can recognize esp family
        If c_Elements.code.Contains("CPA") Then
            sp_esp = 1.75
        ElseIf c_Elements.code.Contains("ESPA2") Then
            sp_esp = 2.485
            If sptds < 20000 Then
                ' Meets the 2.485 constant at 20000: 0.00005 * 20000 + 1.485 = 2.485.
                sp_esp = 0.00005 * sptds + 1.485
            End If
        Else
            sp_esp = 5.1178
            If sptds < 20000 Then
                ' Meets the 5.1178 constant at 20000: 0.000229 * 20000 + 0.5378 = 5.1178.
                sp_esp = 0.000229 * sptds + 0.5378
            End If
        End If
        ' These checks run for every element family and overwrite the values set above. They go
        ' from the widest range to the narrowest, so the smallest matching threshold wins.
        ' Reordering them changes the result.
        If sptds < 5294 Then
            sp_esp = 0.000229 * sptds + 0.5378
        End If
        If sptds < 608 Then
            sp_esp = (-0.000785) * sptds + 1.0713
        End If
        If sptds < 100 Then
            ' At 36 this gives about 2.998, which lines up with the flat 3 used below 36.
            sp_esp = (-0.0313) * sptds + 4.125
        End If
        If sptds < 36 Then
            sp_esp = 3
        End If
        ' For family 5 or 15, all earlier values are thrown away and replaced with this curve.
        ' Above 5300 the value stays at 1.
        If c_ImsdData.ElementList.ElementDataByID(MembraneId).Family = 5 Or c_ImsdData.ElementList.ElementDataByID(MembraneId).Family = 15 Then

            'RLP CORRECTION FACTORS for BW30LE
            'Each series brackish RLP was set to 1 for tds below max sptds but to
            'the max sp value at that shift.
            'At higher tds, corresponding to beyond max sptds eqn, Rlp were
            'set at same value as the SP for the max sptds eqn.
            'Each correction factor is set to 1 for first regime (low tds) then
            'increases to its max correcion factor which remains constant
            'for sptds > 5300.
            sp_esp = 1
            If sptds < 5300 Then
                sp_esp = 0.0001386 * sptds + 0.26542
            End If

            If sptds < 610 Then
                sp_esp = (-0.0013) * sptds + 1.143
            End If

            If sptds < 100 Then
                sp_esp = (-0.0313) * sptds + 4.125
            End If

            If sptds < 36 Then
                sp_esp = 3
            End If
        End If
        ' Codes containing "SWC6-LD" also contain "SWC6", so they pass through both blocks below.
        ' Their sp_esp is scaled twice.
        SWC6_tds_Corr_fact = 0
        If c_Elements.code.Contains("SWC6") Then
            If sptds <= 6000 Then
                sp_esp = sp_esp * 2
            ElseIf sptds <= 10000 Then
                ' Continuous with the branch above: at 6000, 3.5 - 1.5 = 2. At 10000 the factor is
                ' 1. Between 10000 and 15000 the plain SWC6 block changes nothing.
                sp_esp = sp_esp * (3.5 - sptds / 4000)
            ElseIf sptds > 15000 Then
                SWC6_tds_Corr_fact = 0
            End If


        End If
        If c_Elements.code.Contains("SWC6-LD") Then


            If sptds <= 10000 Then
                sp_esp = sp_esp * (0.987715369 + 0.000000850927 * rec ^ 3 + 0.002256204 * (rec ^ 0.5))
            ElseIf sptds <= 15000 Then
                SWC6_tds_Corr_fact = (1.411348279 + 1.27515 * 10 ^ -10 * sptds + 1.27515 * 10 ^ -10 * sptds ^ 2 - 0.06471879 * Temperature + 0.001372125 * Temperature ^ 2 - 0.000010654 * Temperature ^ 3) / (1 + 0.000012025 * sptds - 0.04922223 * Temperature + 0.001090797 * Temperature ^ 2 - 0.0000087027 * Temperature ^ 3)
            End If

        End If
    End Sub

    Public Function SP_Fluoride_Corr_pH(ByVal Feed_ph As Single) As Single
        'if pH is greater than 7.5, the following equations underestimate SP and therefore are not relevent.
        'pH<= 4.8 the Eqn <0 which isn't good; at pH < 5 fluorite precipitation is possible, therefore  SP _F is not irrelevent.
        'In this pH range,  tds_perm⇐20 less than 20 mg/L

        ' If Feed_ph is below 4.8 TDS_perm <= 20 better than 20mg/L , we set SP_F = 20 %
        'If Feed_ph is greater than 7.5  TDS_perm not required .we set SP_F = 1%
        If Feed_ph <= 4.8 Then
            SP_Fluoride_Corr_pH = 20
        ElseIf Feed_ph > 7.5 Then
            SP_Fluoride_Corr_pH = 1
        Else
            ' Joins both clamps: pH 4.8 gives about 20.4 and pH 7.5 gives about 1.02.
            SP_Fluoride_Corr_pH = 87.54884834 - 1954.63727 / Feed_ph + 3575.777308 / (Feed_ph ^ 1.5)
        End If

    End Function

    Public Sub Temperature_CorrectionFactors(ByVal MembraneId As Integer, ByRef c_ImsdData As ImsdDatabase.clsDatabase, ByVal Temperature As Single, ByRef sp_temp_FactorU As Single, ByRef sp_temp_FactorTcff As Single, ByRef sp_temp_Factor_boron As Single, ByRef Element_Factor_Swc As Single, ByRef Element_Factor_San As Single, ByRef Element_Factor_Leak As Single)
        Dim c_Elements As ImsdDatabase.clsElements
        Dim temp_factor1 As Single
        Dim temp_factor2 As Single


        'now temperature correcton factors

        'Temperature correction factors for sp and dP
        c_Elements = c_ImsdData.ElementList.ElementDataByID(MembraneId)
        temp_factor1 = 1
        temp_factor2 = 1
        sp_temp_FactorU = 1
        sp_temp_FactorTcff = 1
        Element_Factor_Swc = c_Elements.factor_1
        Element_Factor_San = c_Elements.factor
        Element_Factor_Leak = c_Elements.leak
        ' Exactly 25 uses the up-to-25 coefficients. Every factor here equals 1 at 25 whichever
        ' branch runs.
        If Temperature > 25 Then
            sp_temp_FactorU = TempCorFact(Temperature, c_Elements.U_Above25)
            sp_temp_FactorTcff = TempCorFact(Temperature, c_Elements.tcff_a_25)

        Else

            sp_temp_FactorU = TempCorFact(Temperature, c_Elements.U_Upto25)
            sp_temp_FactorTcff = TempCorFact(Temperature, c_Elements.tcff_u_25)
            'for SWC4,5 tcff_u has no <=25 Coeff

            If c_Elements.code.Contains("SWC4") Or c_Elements.code.Contains("SWC5") Then
                ' For SWC4 and SWC5 this replaces the tcff_u_25 result with a coefficient that
                ' depends on temperature, -52*T + 3810. At 25 °C it still gives 1.
                sp_temp_FactorTcff = Math.Exp((-52 * Temperature + 3810) * (1 / (273 + Temperature) - 0.003355704697986577))
            End If

        End If
        'Applying correction for brackish membranes
        If c_Elements.Family = 5 Or c_Elements.Family = 15 Then

            ' This split uses < 25, while the one above uses > 25. Both boron coefficients give 1
            ' at 25, so the boundary does not matter.
            If Temperature < 25 Then

                sp_temp_Factor_boron = TempCorFact(Temperature, 4660)
            Else
                sp_temp_Factor_boron = TempCorFact(Temperature, 3600)
            End If
        Else
            sp_temp_Factor_boron = TempCorFact(Temperature, 5800)
        End If


    End Sub


    Public Sub PH_CorrectionFactor(ByVal Elem_Feed_pH As Single, ByVal fPh As Single, ByVal Temperature As Single, ByVal Tds As Single, ByVal MembraneId As Integer, ByRef c_ImsdData As ImsdDatabase.clsDatabase, ByRef Factors_1_to_47 As Single, ByRef Factors_49 As Single, ByRef Factors_50 As Single)

        Dim c_Elements As ImsdDatabase.clsElements
        Dim ka As Single
        Dim H_HA_ratio As Single
        Dim H_HA_ratio_sp_fraction As Single
        Dim Large_pore_sp_from_RO_H_HA_ratio As Single
        Dim Small_pore_sp_from_Nf_H_HA_ratio As Single
        c_Elements = c_ImsdData.ElementList.ElementDataByID(MembraneId)
        Factors_1_to_47 = 1


        Factors_49 = 1
        Factors_50 = 1


        ' A pH from 7 to 8.5 inclusive leaves this factor at 1.
        If fPh > 8.5 Then
            Factors_1_to_47 = c_Elements.bw_coeff3 * fPh ^ 2 + c_Elements.bw_coeff2 * fPh + c_Elements.bw_coeff1
        ElseIf fPh < 7 Then
            Factors_1_to_47 = c_Elements.coeff4 * fPh ^ 3 + c_Elements.coeff3 * fPh ^ 2 + c_Elements.coeff2 * fPh + c_Elements.coeff1
        End If
        If fPh > 7 Then
            ' 2.71828 ^ -fPh approximates e^-pH.
            Factors_49 = c_Elements.Const1 + c_Elements.Const2 * fPh + c_Elements.Const3 * fPh ^ 2 + c_Elements.Const4 / fPh ^ 2 + c_Elements.Const5 * 2.71828 ^ -fPh + c_Elements.Const6 * fPh ^ 3
            ' Rounds to one decimal through a string round trip, e.g. 1.26 becomes 1.3.
            Factors_49 = Convert.ToSingle(Factors_49.ToString("0.0"))
        Else
            Factors_49 = 1
        End If


        'H/HA can be calculated from pH using following equation;
        'log(H/HA) = - pka + ph
        'Where, pka = 2,291.9 / T(K) + 0.01756 * T(K) - 3.385 - 0.32051 * (TDS/1000)^(1/3)
        'By taking antilog on both side we can get H/HA.
        'Then using the H/HA ratio we can get the approximate fraction of SP_B from the small and large pore sp.
        ' if H/HA =1 or PH = pka then 50 % SP is from large and small

        ka = 2291.9 / (Temperature + 273) + 0.01756 * (Temperature + 273) - 3.385 - 0.32051 * (Tds / 1000) ^ (1 / 3)

        ' ka holds pKa, with T(K) = Temperature + 273. (1 / 3) is floating division in VB, so the
        ' TDS term is a cube root.
        H_HA_ratio = 10 ^ (fPh - ka)
        ' The fraction runs from -0.5 (ratio near 0) to +0.5 (large ratio). A ratio of 1 gives 0,
        ' a 50/50 split. A ratio of 3 gives (1.5 - 0.5) / 4 = 0.25.
        H_HA_ratio_sp_fraction = (H_HA_ratio * 0.5 - 0.5) / (1 + H_HA_ratio)

        Large_pore_sp_from_RO_H_HA_ratio = 0.5 + H_HA_ratio_sp_fraction
        Small_pore_sp_from_Nf_H_HA_ratio = 0.5 - H_HA_ratio_sp_fraction

        ' The two weights always add up to 1, so the result is a blend between spb_min and
        ' spb_max.
        Factors_50 = Large_pore_sp_from_RO_H_HA_ratio * c_Elements.spb_min + Small_pore_sp_from_Nf_H_HA_ratio * c_Elements.spb_max


    End Sub

    Public Function TempCorFact(ByVal Temperature As Single, ByVal Coeff As Single) As Single
        ' 0.003355704697986577 is 1/298, the reciprocal of 25 °C in kelvin. The factor is exactly
        ' 1 at 25 °C.
        Return Math.Exp(Coeff * (1 / (273 + Temperature) - 0.003355704697986577))

    End Function

End Module
