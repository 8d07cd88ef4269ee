' Simulates one stage of a nanofiltration pressure tube element by element, tracking flow,
' pressure and per-ion concentration from each element's feed to its reject and permeate.
' Calculate is the entry point and has two overloads. One starts from a given net driving pressure
' and reads salt-passage factors from a caller dictionary. The other derives net driving pressure
' from feed pressure, permeate back-pressure and osmotic pressure, and uses per-ion rejection data
' from the membrane. Both overloads hand each element's reject flow, pressure and concentrations
' to the next element as its feed, and write results into caller arrays indexed by stage (stageno
' + 1) and element (from 1). Class fields such as loop counters, stage permeate totals and
' scpk_elem carry over between calls, and PFtotal is cleared only when stage 1 is computed, so
' stages accumulate across successive calls.
Option Explicit On


Imports System.Diagnostics.Debug

Imports ImsdObjects

Imports ImsdDatabase

''' <summary>
''' Keeps the working state of a calculation in private fields. Loop counters (s, x, t, IonNo) are
''' fields as well, so they stay shared between methods of the same instance.
''' </summary>
Public Class NFCalcEngine
    'variables for the first element inlet
    Private FFx As Single = 0.0F       'Feed flow to each element in the array (gpm)
    Private RFx As Single = 0.0F       'Reject flow for each element in the array (gpm)
    Private PFx As Single = 0.0F       'Permeate flow for each element (gpm)
    Private FCx(50) As Single       'Feed concentration through each element in the array (ppm)
    Private RCx(50) As Single       'Reject concentration for each element in the array (ppm)
    Private PCx(50) As Single       'Permeate concentration for each element in the array (ppm)
    Private FPx As Single = 0.0F       'Feed pressure across the length of element (ft)
    Private press_f As Single
    Private RPx As Single = 0.0F       'Reject pressure across the length of element (ft)
    Private PPx As Single = 0.0F       'Permeate pressure across the length of element (ft)
    Private FF As Single              'Total Feed flow to the Array (gpm)
    Private RF As Single = 0.0F       'Total Reject flow out of the Array(gpm)
    Private PF As Single              'Total permeate flow of the array (gpm)
    Private FC(50) As Single       'Feed concentration for the array (ppm)
    Private RC(50) As Single       'Reject concentration for the total array (ppm)
    Private PC(50) As Single        'Permeate Concentration for the total array (ppm)
    Private FP As Single          'Feed Pressure for the array (ft)
    Private RP As Single = 0.0F       'Reject Pressure for the array (ft)
    Private PP As Single = 0.0F       'Permeate pressure for the array (ft)
    ''' <summary>
    ''' Sum over stages of tubes times elements per tube, filled by eqtycaln. The Calculate
    ''' overloads take their own EQTY parameter, which hides this field.
    ''' </summary>
    Dim EQTY As Integer             'Total Equivalent number of elements
    Dim ss As Integer               'Total number of stages
    ''' <summary>
    ''' Two-dimensional arrays are indexed (stage, element). Element index 0 is read as the
    ''' "previous element" when element 1 is processed, so it acts as a zero seed.
    ''' </summary>
    Private RFA(7, 8) As Single   'The reject flow stored in each stage and each element (gpm)
    Private RCA(7, 8, 50) As Single 'The reject concentration as an array for each element, stage and for each ion (ppm)
    Private RPA(7, 8) As Single   'The reject pressure stored in each array
    Private PPA(3) As Single
    Private FPA(7, 8) As Single   'The feed pressure stored in each element in the array (ft)
    Private FCA(7, 8, 50) As Single 'The feed concentration for each element, stage and for each ion (ppm)
    Private PCA(7, 8, 50) As Single 'The permeate concentration for each element, stage and for each ion (ppm)
    Private FFA(7, 8) As Single   'The feed flow for each element stage wise (gpm)
    Private PFA(7, 8) As Single     'The permeate flow stored in each array (gpm)
    Private DPfactor1 As Single = 0.0F 'The coeffcient used to calculate pressure drop(gpm)
    Private DPfactor2 As Single = 0.0F 'The constant used to calculate pressure drop(gpm)
    Private OPfactor As Single = 0.0F      ' Osmotic pressure factor(ft)
    Private TCFF As Single = 1.0F    'Temperature correction factor
    Private PCPFtube(8, 50) As Single 'The product of permeate flow and permeate concentration for each ion, for each tube(ppm/USGPM)
    Private PCtube(7, 8) As Single  ' The permeate concentration with respect to each tube, element and stage (ppm)
    Private PFStotal(7) As Single      ' Total permeate flow with respect to each stage(USGPM)
    Private PCPFStotal(7, 50) As Single 'The product of permeate concentration and permeate flow for each ion ,stage wise (ppm/USGPM)
    Private PFPtotal As Single     'The total product of permeate flow multiplied by the permeate pressure for each array (USgpm.ft with osmotic pressure factor)
    Private PCPFPtotal As Single     'The total product of permeate flow multiplied by the permeate pressure for each array and permeate concentration for each ion (USgpm.ft.ppm with osmotic pressure factor)
    Private PFtotal As Single     'The total permeate flow for each tube used for the calculation (USgpm with no osmotic pressure factor)
    Private PCPFtotal As Single     'The total product of permeate flow multiplied by the permeate concentration for each ion (USgpm.ppm with no osmotic pressure factor)
    Private PTDS As Single = 0.0F
    Private PCPFstage(9) As Single
    Private PCPFpass(9) As Single
    Private DPx As Single = 0.0F       'The pressure drop drop across each element (psi)
    Private CFx As Single = 0.0F
    Private OSPRx As Single = 0.0F
    Private NDPx As Single = 0.0F
    Private REC As Single
    Private RECx As Single = 0.0F
    Private PCON(9) As Single
    Private FCavgx As Single
    Private FPavgx As Single
    Private FFavgx As Single
    Private SBP(3) As Single
    ''' <summary>
    ''' Indexed by stage from 1. nofstages stops at the first zero entry, so there must be a zero
    ''' within the array after the last used stage.
    ''' </summary>
    Private TQTY(4) As Integer    'The total number of tubes in each stage
    Private PBP As Single
    Private PCONS(3, 9) As Single   'The concentration of each ion in the permeate stream stage wise
    Private FLUX As Single = 0.0F      'Permeate Flow (gfd)
    Private AperL As Single = 0.0F     'The Surface area per element (ft2)
    Private NDPo As Single = 0.0F       'The net driving pressure for which the permeate flow was determined
    Private TCFF1 As Single = 2400.0F           'Temperature correction factor
    Private SPIfact As Single = 0.0F
    Private FDDFact As Single = 1.0F
    Private SP As Single = 0.0F
    Private LMHS(4) As Single 'SIngle LMH (Litres per square meter per Hour)
    Private NoOfElem(3) As Single
    Private SPForIon(50) As Single
    Private counter As Integer  ' use to increment the item in the elements accordingly
    ''' <summary>
    ''' These counters are class fields rather than locals. Calosmpr and Calculate both assign
    ''' IonNo, so a loop over IonNo must not call Calosmpr from inside its body.
    ''' </summary>
    Private i As Integer = 0
    Private j As Integer = 0
    Private k As Integer = 0
    Private p As Integer = 0
    Private ppp As Integer = 0
    Private s As Integer = 0
    Private x As Integer = 0
    Private n As Integer = 0
    Private t As Integer = 0
    Dim IonNo As Integer = 0
    Private AvgLMH As Single
    Private diffLMH(3) As Single
    Private IdealDiffLMH As Single = 0.0F
    Private FeedPressureSeed As Single
    Private PermRecoverySeed As Single
    Private FeedOSMP As Single = 0.0F
    Private PermOSMP As Single = 0.0F
    Private RejOSMP As Single = 0.0F
    Private FeedOSMPx As Single = 0.0F
    Private PermOSMPx As Single = 0.0F
    Private RejOSMPx As Single = 0.0F
    Private FeedConc As Single = 0.0F
    Private PermConc As Single = 0.0F
    Private RejConc As Single = 0.0F
    Private TCFSP(50) As Single
    Private TCFFlux(50) As Single
    Private NDPxTemp As Single = 0.0F
    Private FeedCONS(50) As Single
    Private PermCONS(50) As Single
    Private RejCONS(50) As Single
    Private PFtube(7) As Single
    Private Concentration(50) As Single
    Private MAge As Single
    Private FDVal As Single
    Private FDfactor As Single
    Private SPIfactor As Single
    Private Stream_1_Osmpr As Double
    Private Stream_1_TDS As Double
    Private PermOsmprx As Double
    Private pf_cum_elem(7, 8) As Double
    Private pf_cum_elem_stage(7, 8) As Double
    Private ptds_cum_elem(7, 8) As Double
    Private sp_esp As Double
    Private Elem_feed_TDS As Double
    Private pcpf_elem(7, 8, 51) As Double
    Private pcpf_cum_elem(7, 8, 51) As Double
    Private pc_elem(7, 8, 51) As Double
    Private rc_elem(7, 8, 51) As Double
    Private pc_cum_elem_stage(7, 8, 51) As Double
    Private ptds_cum_elem_stage(7, 8) As Double
    Private RejpH(7, 8) As Double
    Private Elemfeedph As Double
    Private DPfactor3(7, 8) As Double
    Private Add_Pr(7) As Double

    Private RejOsmoPressure(7, 8) As Double 'Create a local variable for the Reject osmotic Pressure array
    Private PermeateTDS(7, 8) As Double 'Create a local variable for the Permeate TDS array
    Private Area_Membrane(7, 8) As Double
    Private Area_Stage(7) As Double
    Private Area_Pass As Double
    Private Flux_Membrane(7, 8) As Double
    Private Flux_Stage(7) As Double
    Private pcpftube_SP(2, 50) As Double
    Private PC_SP(2, 50) As Double
    Private PTDS_Elem(7, 8) As Double
    Private pc_elementx(50) As Single
    Private pc_elementIStrength As Double = 0.0
    Private pc_element_tds As Single = 0.0F
    Private rc_elementx(50) As Single
    Private rc_elementIStrength As Double = 0.0
    Private rc_element_tds As Single = 0.0F
    Private fc_element_tds As Single = 0.0F
    Private fc_elementIStrength As Double = 0.0

    Private scpk_elem(51) As Double
    Private scp_stg(7) As Double
    Private FOsmpr As Double
    Private FTDS(3) As Double

    ''' <summary>
    ''' Resets scalars to their starting values. TCFF ends at 2400 and TCFF1 at 1, the reverse of
    ''' their initialisers, but Calculate recomputes both before use.
    ''' </summary>
    Public Sub New()
        FFx = 0.0F
        RFx = 0.0F
        PFx = 0.0F
        FPx = 0.0F
        RPx = 0.0F
        PPx = 0.0F
        RF = 0.0F
        RP = 0.0F
        PP = 0.0F
        DPfactor1 = 0.0F
        DPfactor2 = 0.0F
        OPfactor = 0.0F
        TCFF = 1.0F
        TCFF1 = 1.0F
        DPx = 0.0F
        CFx = 0.0F
        OSPRx = 0.0F
        NDPx = 0.0F
        RECx = 0.0F
        FLUX = 0.0F
        AperL = 0.0F
        NDPo = 0.0F
        TCFF = 2400.0F
        TCFF = 2400.0F
        SP = 0.0F
        counter = 0
        i = 0
        j = 0
        k = 0
        p = 0
        ppp = 0
        s = 0
        x = 0
        n = 0
        t = 0
        IonNo = 0
        IdealDiffLMH = 0.0F
        FeedOSMP = 0.0F
        PermOSMP = 0.0F
        RejOSMP = 0.0F
        FeedOSMPx = 0.0F
        PermOSMPx = 0.0F
        RejOSMPx = 0.0F
        FeedConc = 0.0F
        PermConc = 0.0F
        RejConc = 0.0F
        MAge = 0.0F
        FDVal = 0.0F
        FDfactor = 1.0F
        SPIfactor = 1.0F
    End Sub

#Region "Private Methods"
    ''' <summary>
    ''' Counts stages by scanning TQTY upward from index 2 until it finds a zero tube count, then
    ''' takes the stage before it. For example, TQTY(2)=3 and TQTY(3)=0 give ss=2. Stage 1 is
    ''' assumed to exist.
    ''' </summary>
    Private Sub nofstages()
        s = 2
        Do Until TQTY(s) = 0
            s = s + 1
        Loop
        ss = s - 1
    End Sub
    ''' <summary>
    ''' Example: 4 tubes of 6 elements in stage 1 and 2 tubes of 6 in stage 2 give EQTY = 24 + 12 =
    ''' 36. Needs ss from nofstages first.
    ''' </summary>
    Private Sub eqtycaln()
        'calculates the equivalent number of elements
        EQTY = 0
        For s = 1 To ss
            EQTY = EQTY + TQTY(s) * NoOfElem(s)
        Next
    End Sub


    ''' <summary>
    ''' Clears stage totals, feed pressures and feed concentrations for stages 1 to 3. n must
    ''' already hold the element count, because it bounds the inner loop.
    ''' </summary>
    Private Sub resetpara()
        'Reset all the variables used in the calculation to zero
        For s = 1 To 3
            PFStotal(s) = 0.0F
            LMHS(s) = 0.0F
            For IonNo = 0 To 50
                PCONS(s, IonNo) = 0.0F
            Next
            For i = 1 To n
                FPA(s, i) = 0.0F
                For IonNo = 0 To 50
                    FCA(s, i, IonNo) = 0.0F
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Returns totals, stage tables and loop counters to their start values before a new run. TCFF
    ''' finishes at 0 here, and Calculate sets it again before any use.
    ''' </summary>
    Private Sub ClearAllData()
        PFPtotal = 0.0F
        PCPFPtotal = 0.0F
        PFtotal = 0.0F
        PCPFtotal = 0.0F
        FF = 0.0F
        PF = 0.0F
        For IonNo = 0 To 50
            FC(IonNo) = 0.0F
            PC(IonNo) = 0.0F
        Next
        FP = 0.0F
        EQTY = 0
        ss = 0
        REC = 0.0F
        NoOfElem(1) = 0.0F
        NoOfElem(2) = 0.0F
        NoOfElem(3) = 0.0F
        For s = 1 To 3
            PPA(s) = 0.0F
            PFStotal(s) = 0.0F
            For IonNo = 0 To 50
                PCPFStotal(s, IonNo) = 0.0F
                PCONS(s, IonNo) = 0.0F
            Next
            LMHS(s) = 0.0F
            SBP(s) = 0.0F
            TQTY(s) = 0
            PBP = 0.0F
            For i = 1 To 10
                FPA(s, i) = 0.0F
                RFA(s, i) = 0.0F
                RPA(s, i) = 0.0F
                FPA(s, i) = 0.0F
                For IonNo = 0 To 50
                    FCA(s, i, IonNo) = 0.0F
                    PCA(s, i, IonNo) = 0.0F
                    RCA(s, i, IonNo) = 0.0F
                    FCx(IonNo) = 0.0F
                    RCx(IonNo) = 0.0F
                    PCx(IonNo) = 0.0F
                    PFA(s, IonNo) = 0.0F
                Next
                FFA(s, i) = 0.0F
            Next
        Next
        FFx = 0.0F
        RFx = 0.0F
        PFx = 0.0F
        FPx = 0.0F
        RPx = 0.0F
        PPx = 0.0F
        RF = 0.0F
        For IonNo = 0 To 50
            RC(IonNo) = 0.0F
            TCFSP(IonNo) = 0.0F
            TCFFlux(IonNo) = 0.0F
            PCON(IonNo) = 0.0F
        Next
        RP = 0.0F
        PP = 0.0F
        DPfactor1 = 0.0F
        DPfactor2 = 0.0F
        TCFF = 1.0F
        DPx = 0.0F
        CFx = 0.0F
        OSPRx = 0.0F
        NDPx = 0.0F
        RECx = 0.0F
        FCavgx = 0.0F
        FPavgx = 0.0F
        FFavgx = 0.0F
        FLUX = 0.0F
        AperL = 0.0F
        NDPo = 0.0F
        TCFF = 0.0F
        SP = 0.0F
        counter = 0
        i = 0
        j = 0
        k = 0
        p = 0
        ppp = 0
        s = 0
        x = 0
        n = 0
        t = 0
    End Sub
#End Region
#Region "Calculation of Observed rejection"
    ''' <summary>
    ''' Replaces the rejection-derived salt passage for ions 0 to 3, 31 and 32 with values fitted
    ''' from the feed's ion mix. All other ions keep what Calculate set. Each group total used as a
    ''' divisor (ions 0 to 3 and ions 31 to 33) must be nonzero.
    ''' </summary>
    Private Sub AutoCalcSPforION(ByRef fdAnalysis As clsSegment, ByVal tubedata As clsTube)

        Dim SeedConcentrations(50) As Single
        SeedConcentrations(0) = fdAnalysis.Ion(0) / 40.0! * 2
        SeedConcentrations(1) = fdAnalysis.Ion(1) / 24.0! * 2
        SeedConcentrations(2) = fdAnalysis.Ion(2) / 23.0!
        SeedConcentrations(3) = fdAnalysis.Ion(3) / 39.0!
        SeedConcentrations(31) = fdAnalysis.Ion(31) / 61.0!
        SeedConcentrations(32) = 2 * fdAnalysis.Ion(32) / 96.0!
        SeedConcentrations(33) = fdAnalysis.Ion(33) / 35.45

        Dim f1 As Double
        Dim f2 As Double
        Dim f3 As Double 'term ion 2/(ions 0 to 3)
        Dim f4 As Double 'term ion 32/(ions 31 to 33)
        Dim f5 As Double
        Dim f6 As Double 'term ion 31/(ions 31 to 33)
        Dim beta As Double 'term ion 33/(ions 31 to 33)/(f4+f6)

        ' f3 is ion 2's share of the ion 0 to 3 group. f4 and f6 are the shares of ions 32 and 31
        ' within the ion 31 to 33 group.
        f3 = SeedConcentrations(2) / (SeedConcentrations(0) + SeedConcentrations(1) + SeedConcentrations(2) + SeedConcentrations(3))
        f4 = SeedConcentrations(32) / (SeedConcentrations(31) + SeedConcentrations(32) + SeedConcentrations(33))
        f6 = SeedConcentrations(31) / (SeedConcentrations(31) + SeedConcentrations(32) + SeedConcentrations(33))
        ' Dividing ion 33's share by f4 + f6 reduces to ion 33 over ions 31 plus 32. For example,
        ' concentrations 1, 1 and 2 give beta = 0.5 / 0.5 = 1.
        beta = SeedConcentrations(33) / (SeedConcentrations(31) + SeedConcentrations(32) + SeedConcentrations(33)) / (f4 + f6)
        ' The fit depends on f3 and beta. Example: f3 = 0.6 and beta = 1 take the logarithmic
        ' branch, so f1 = -0.218*ln(1) + 0.4497 = 0.4497, which makes SPForIon(2) = 0.5503. A beta
        ' above 2.2 falls back to a flat 0.25.
        If f3 >= 0.5 Then
            If beta >= 0 And beta < 0.14 Then
                f1 = 0.99 * Math.Exp(-0.841 * beta)
            ElseIf beta <= 2.2 And beta >= 0.14 Then
                If f3 >= 0.5 And f3 < 0.9 Then
                    f1 = -0.218 * Math.Log(beta) + 0.4497
                Else
                    f1 = 0.6736 * beta ^ -0.137
                End If
            Else
                f1 = 0.25
            End If
        Else
            f1 = 0.2175 * beta ^ -0.334
        End If
        ' At or above the 0.8934 share, f2 is fixed. Below it, f2 rises linearly with f4, with
        ' coefficients chosen by the element ID of the first membrane.
        If f4 >= 0.8934 Then
            f2 = 0.998
        Else
            If tubedata.MembraneList(0).ElementId = 1122 Or tubedata.MembraneList(0).ElementId = 1123 Then
                f2 = 0.2536 * f4 + 0.7642
            Else
                f2 = 0.3206 * f4 + 0.7055
            End If
        End If
        If tubedata.MembraneList(0).ElementId = 1122 Or tubedata.MembraneList(0).ElementId = 1123 Then
            f5 = 0.0495 * f4 + 0.9468
        Else
            f5 = 0.0703 * f4 + 0.9266
        End If

        ' Salt passage is one minus each fitted rejection. Ion 3 copies ion 2, and ions 31 and 32
        ' get constants instead of fits.
        SPForIon(0) = 1 - f2
        SPForIon(1) = 1 - f5
        SPForIon(2) = 1 - f1
        SPForIon(3) = SPForIon(2)
        SPForIon(31) = 0.32
        If tubedata.MembraneList(0).ElementId = 1122 Or tubedata.MembraneList(0).ElementId = 1123 Then
            SPForIon(32) = 0.0011
        Else
            SPForIon(32) = 0.0022
        End If
    End Sub
#End Region
#Region "Calculate"
    ''' <summary>
    ''' Runs every element of stage stageno from a given net driving pressure ndpx, with
    ''' salt-passage multipliers from dict. The dict must already contain "SP_TempFactor_U",
    ''' "SP_TempFactor_Tcff", "factor_1" and "sp_esp", because Dictionary throws for missing keys;
    ''' "bfact" is written here. FCx and scpk are arrays passed ByVal, so the caller's arrays still
    ''' change. After the call, FCx holds the last element's reject concentrations, and
    ''' rejectasfeedflow and rejectasfeedpressure hold its reject flow and pressure, ready to feed
    ''' the next stage.
    ''' </summary>
    Public Function Calculate(ByRef input As clsPass, _
                              ByRef fdAnalysis As clsSegment, _
                              ByVal stageno As Integer, _
                              ByVal imsddata As clsDatabase, _
                              ByRef rejectasfeedflow As Single, _
                              ByRef rejectasfeedpressure As Single, _
                              ByVal EQTY As Integer, _
                              ByVal FCx() As Single, _
                              ByRef PFtotal As Single, _
                              ByRef PCx() As Single, _
                              ByRef PF_Elem(,) As Double, _
                              ByRef pcpf_elem(,,) As Double, _
                              ByRef pc_elem(,,) As Double, _
                              ByRef pf_cum_elem(,) As Double, _
                              ByRef pf_cum_elem_stage(,) As Double, _
                              ByRef PFtube() As Single, _
                              ByRef rc_elem(,,) As Double, _
                              ByRef rc_elementIStrength As Single, _
                              ByRef scp_stg() As Double, _
                              ByRef pc_elementIStrength As Single, _
                              ByRef PCA(,,) As Single, _
                              ByRef RCA(,,) As Single, _
                              ByRef FCA(,,) As Single, _
                              ByRef press_f As Single, _
                              ByRef FPA(,) As Single, _
                              ByRef FFA(,) As Single, _
                              ByRef RPA(,) As Single, _
                              ByRef RFA(,) As Single, _
                              ByRef OSPRx As Single, _
                              ByRef DPA(,) As Single, _
                              ByRef NDPA(,) As Single, _
                              ByRef RejOsmoPressure(,) As Double, _
                              ByRef Beta(,) As Single, _
                              ByVal SPIVal As Single, _
                              ByVal tdsbalancefactor() As Single, _
                              ByVal SCP() As Double,
                              ByRef dict As Dictionary(Of String, Single),
                              ByVal scpk() As Double,
                              ByVal ndpx As Double) As Boolean

        Dim b As Single = 1.0F
        Dim c As Double = 1.0#
        Dim lclsTube As clsTube
        Dim lclsElem As clsElements
        Dim o As Single
        Dim q As Single

        ' Every tube in the stage is modelled as a copy of the first tube, and the first
        ' membrane's element data are used for every element position.
        lclsTube = input.StagesList(stageno).TubesList.Item(0)
        lclsElem = imsddata.ElementList.ElementDataByID(lclsTube.MembraneList.Item(0).ElementId)
        Dim nactrej As Double = 1.0F
        Dim pTDS As Single
        Dim g As Single = 1.0F
        ' f turns the element's rated rejection into a passage fraction, for example 95 gives
        ' 0.05.
        Dim f As Double = 1.0F - lclsElem.calc_nrej / 100
        Dim m As Single = 1.0F
        ' This starting value is replaced at the first Calosmpr call below, which returns the
        ' summed ion concentration of FCx through its ByRef argument.
        pTDS = fdAnalysis.Tds
        PBP = input.StagesList(stageno).PermeatePressure.Value(PressureUnits.psi)
        FLUX = lclsElem.nprod
        MAge = input.MembraneAge
        FDVal = input.FluxDeclinePercentage
        ' Flux decline compounds per year of membrane age, for example 5 % and 3 years give 0.95^3
        ' = 0.857. SPIfactor compounds the same way: 10 % over 2 years gives 1.21.
        FDfactor = Math.Pow((1.0F - FDVal * FDDFact / 100), MAge)
        SPIfactor = Math.Pow((1 + SPIVal / 100), MAge)
        If fdAnalysis.Temperature.Celsius >= 25 Then
            TCFF1 = lclsElem.tcff_a_25
        Else
            TCFF1 = lclsElem.tcff_u_25
        End If
        ' At 25 °C the exponent is zero and TCFF = 1, so the >= 25 branch choice makes no
        ' difference there. At 15 °C with a coefficient of 2400 the exponent is 2400*(1/288.15 -
        ' 1/298.15) = 0.279, giving TCFF = 1.32. Permeate below is divided by TCFF, so colder
        ' water yields less permeate.
        TCFF = Math.Exp(TCFF1 * (1 / (273.15 + fdAnalysis.Temperature.Celsius) - 1 / 298.15))   'TempCorrFactor
        NDPo = lclsElem.pnetn
        FFx = rejectasfeedflow
        FPx = rejectasfeedpressure
        n = lclsTube.MembraneList.Count
        DPfactor1 = lclsElem.pcoef
        DPfactor2 = lclsElem.pexp
        AperL = lclsElem.area
        s = stageno + 1
        ' PFtotal is a running sum over stages, so it is cleared only when stage 1 is computed.
        If s = 1 Then
            PFtotal = 0.0F
        End If
        ' Salt passage and both temperature factors are neutral (1) in this overload; the per-ion
        ' work is done through dict and Beta instead.
        For ionIndex As Integer = 0 To 50
            SPForIon(ionIndex) = 1.0F
            TCFSP(ionIndex) = 1.0F
            TCFFlux(ionIndex) = 1.0F
        Next


            For x = 1 To n

                PF_Elem(s, x) = 0.0#
                m = 1.0F
                DPx = 0.0F
                For IonNo = 0 To 50
                    PCx(IonNo) = 0.0F
                    RCx(IonNo) = 0.0F
                Next
                FeedOSMPx = Calosmpr(FCx, pTDS, _
                             imsddata, fdAnalysis.Temperature.Celsius, True)
                ' The coefficient m is taken from the element feed's TDS and temperature-scaled
                ' osmotic pressure, with a floor of 0.01 so permeate never comes out negative from
                ' this term.
                m = Calc_SCC(pTDS) - 3.396E-06 * (273.0! + fdAnalysis.Temperature.Celsius) * FeedOSMPx

                If m < 0.0F Then
                    m = CSng(0.01)
                End If

                ' Only element 1 seeds permeate from the supplied ndpx. Later elements start at
                ' zero recovery and let the pass loop derive their ndpx from the inherited feed
                ' pressure.
                If x > 1 Then
                    RECx = 0
                    PFx = 0
                Else
                    PFx = lclsElem.atc * 1.0E-05 / TCFF * m * ndpx * AperL * 1440
                End If

                ' Three fixed passes refine recovery, pressure drop, permeate and concentrations
                ' together, and there is no convergence test.
                For t = 1 To 3
                    DPx = CSng(1.5 * DPfactor1 * (FFx / 1440.0F) ^ DPfactor2)
                    RECx = PFx / FFx * 100.0F

                    If x = 1 Then
                        ' Element 1 solves for the feed pressure needed to reach ndpx. The osmotic
                        ' term averages the feed value with the feed value scaled by 1/(1 -
                        ' recovery): at 10 % recovery the multiplier is (1 + 1/0.9)/2 = 1.056.
                        ' Later elements do the reverse, recomputing ndpx from the known feed
                        ' pressure. Because ndpx is ByVal, that value carries on to the next
                        ' element within this call only.
                        FPx = CSng(ndpx / FDfactor + FeedOSMPx * (1.0F + 1.0F / (1.0F - RECx / 100.0F)) / 2.0F + DPx / 2.0F)
                    Else
                        ndpx = FPx - FeedOSMPx * (1.0F + 1.0F / (1.0F - RECx / 100.0F)) / 2.0F - DPx / 2.0F
                    End If
                    PFx = lclsElem.atc * 1.0E-05 / TCFF * m * ndpx * AperL * 1440.0F
                    ' Permeate larger than feed is cut to 1 % of feed, which keeps the reject flow
                    ' positive for the mass balance below.
                    If PFx > FFx Then
                        PFx = FFx * 0.01
                    End If
                    ' A floor on recovery keeps the logarithmic factor b from dividing by zero.
                    If RECx <= 0.0F Then
                        RECx = CSng(0.01)
                    End If
                    RFx = FFx - PFx
                    RPx = FPx - DPx

                    ' PTDS here resolves to the local pTDS, because Visual Basic names are
                    ' case-insensitive; Calosmpr refills it later in the pass.
                    PTDS = 0.0F
                    For IonNo = 0 To 50
                        ' The rejection column read from the ion table is offset by the element's
                        ' salt_trans value.
                        nactrej = imsddata.IonsData(IonNo, imsddata.ElementList.ElementDataByID(lclsElem.id).salt_trans + 7)
                        If MAge = 0.0F Then
                            MAge = 0.002739726
                        End If

                        ' Example: an SPIncrease of 10 and an age of 2 give 1 + 0.1*3 = 1.3. The
                        ' same value is rewritten for every ion.
                        dict("bfact") = 1 + input.SPIncrease / 100 * (MAge + 1)

                        ' Ion 30 and ions absent from the feed are skipped, so their permeate and
                        ' reject stay at the zero set before the pass loop.
                        If Not IonNo = 30 Then
                            If Not FCx(IonNo) = 0.0! Then
                                ' b grows with recovery, for example 20 % gives ln(1.25)/0.2 =
                                ' 1.116, and it tends to 1 as recovery approaches zero.
                                b = Math.Log(1 / (1 - RECx / 100)) / (RECx / 100)
                                If fdAnalysis.Temperature.Celsius > 25.0F Then
                                    ' Permeate concentration is inversely proportional to ndpx, so
                                    ' halving the driving pressure doubles it. Beta(s, x) comes
                                    ' from the caller on the first pass and is refreshed after
                                    ' each pass. Temperatures above 25 °C use "SP_TempFactor_U",
                                    ' and temperatures at or below 25 °C use "SP_TempFactor_Tcff".
                                    PCx(IonNo) = 413.5 / ndpx * b * FCx(IonNo) * lclsElem.SP_factor * 0.9 * f * nactrej * Beta(s, x) * dict("bfact") / dict("SP_TempFactor_U") * dict("factor_1") * dict("sp_esp") * tdsbalancefactor(IonNo)
                                Else
                                    PCx(IonNo) = 413.5 / ndpx * b * FCx(IonNo) * lclsElem.SP_factor * 0.9 * f * nactrej * Beta(s, x) * dict("bfact") / dict("SP_TempFactor_Tcff") * dict("factor_1") * dict("sp_esp") * tdsbalancefactor(IonNo)

                                End If
                                ' Reject concentration follows from the ion mass balance, feed
                                ' mass minus permeate mass, divided by reject flow.
                                RCx(IonNo) = (FCx(IonNo) * FFx - PCx(IonNo) * PFx) / RFx
                            End If
                        End If

                    Next
                    ' This sits inside the pass loop, so each of the three passes adds its own
                    ' permeate mass flow to both the caller's scpk and scpk_elem.
                    For ionIndex As Integer = 0 To 50
                        scpk(ionIndex) = scpk(ionIndex) + PCx(ionIndex) * PFx
                        scpk_elem(ionIndex) = scpk_elem(ionIndex) + PCx(ionIndex) * PFx

                    Next

                    ' Recomputing the feed osmotic pressure also resets pTDS to the feed TDS. The
                    ' permeate TDS in q is not used afterwards, while the reject TDS in o becomes
                    ' the next element's feed TDS.
                    FeedOSMPx = Calosmpr(FCx, pTDS, _
                                         imsddata, fdAnalysis.Temperature.Celsius, True)
                    PermOSMPx = Calosmpr(PCx, q, imsddata, fdAnalysis.Temperature.Celsius, True)
                    If PermOSMPx < 0.0F Then
                        PermOSMPx = CSng(0)
                    End If
                    RejOSMPx = Calosmpr(RCx, o, imsddata, fdAnalysis.Temperature.Celsius, True)
                    ' Beta rises exponentially with permeate relative to the mean of feed and
                    ' reject flow. Example: bexp 0.7, permeate 2, feed 20 and reject 18 give
                    ' exp(0.7*2/19) = 1.076.
                    Beta(s, x) = Math.Exp(lclsElem.bexp * PFx / ((FFx + RFx) / 2))
                Next

                DPA(s, x) = DPx
                FFA(s, x) = FFx
                FPA(s, x) = FPx
                RFA(s, x) = RFx
                RPA(s, x) = RPx
                NDPA(s, x) = ndpx

                ' Keeps a running maximum along the tube. For element 1 it compares against the
                ' caller's entry at element index 0.
                If RejOsmoPressure(s, x - 1) > RejOSMPx Then
                    RejOsmoPressure(s, x) = RejOsmoPressure(s, x - 1)
                Else
                    RejOsmoPressure(s, x) = RejOSMPx
                End If

                For IonNo = 0 To 50
                    FCA(s, x, IonNo) = FCx(IonNo)
                    PCA(s, x, IonNo) = PCx(IonNo)
                    RCA(s, x, IonNo) = RCx(IonNo)
                Next
                RECx = 0
                PFA(s, x) = PFx
                Beta(s, x) = Math.Exp(lclsElem.bexp * PFx / ((FFx + RFx) / 2))
                ' Hands the reject stream to the next element: pressure, flow, TDS and, below,
                ' per-ion concentration.
                FPx = RPx 'in case there are multiple membranes, the previous reject pressure becomes the feed pressure for the next membrane
                FFx = RFx
                pTDS = o
                rejectasfeedflow = FFx 'in case there are multiple membranes, the previous reject flow becomes the feed flow for the next membrane

                rejectasfeedpressure = FPx

                For IonNo = 0 To 50
                    FCx(IonNo) = RCx(IonNo)

                Next


                ' Adds to whatever the caller's array already holds. The cumulative value builds
                ' on element x - 1, which is zero for x = 1 unless the caller seeded it.
                For IonNo = 0 To 50
                    pcpf_elem(s, x, IonNo) = pcpf_elem(s, x, IonNo) + PFA(s, x) * PCA(s, x, IonNo)
                    pcpf_cum_elem(s, x, IonNo) = pcpf_cum_elem(s, x - 1, IonNo) + pcpf_elem(s, x, IonNo)
                Next

                PF_Elem(s, x) = PF_Elem(s, x) + PFA(s, x)

                ' When this element yields permeate but the previous one yielded none, the
                ' element's permeate is treated as zero.
                If PF_Elem(s, x) > 0.0# And PF_Elem(s, x - 1) <= 0.0# And x > 1 Then 'If Q_out_GPM is greater than 0 and Q_in_GPM of previous sections is less than zero then; otherwise Eq(1) typically results in Q_out_g=0
                    PF_Elem(s, x) = 0.0#
                End If

                ' With zero permeate, the element inherits the previous element's permeate mass so
                ' the concentration arrays below stay defined.
                If PF_Elem(s, x) = 0.0# Then 'if the sum of the permeate flows of the elements is equal to 0, then
                    For IonNo = 0 To 50
                        pcpf_elem(s, x, IonNo) = pcpf_elem(s, x - 1, IonNo)
                    Next
                End If

                ' When PF_Elem is zero the division is skipped, and pc_elem keeps the value it
                ' already held.
                For IonNo = 0 To 50

                    'Permeate Concentration
                    If PF_Elem(s, x) <> 0.0# Then
                        pc_elem(s, x, IonNo) = pcpf_elem(s, x, IonNo) / PF_Elem(s, x) 'Obtain the PermeateTDS as sum of Mass per unit volume
                    Else
                        Debug.Print("Zero")
                    End If
                    pc_elementx(IonNo) = pc_elem(s, x, IonNo)

                    ' The ionic-strength sum adds each ion's concentration over IonsData column 4
                    ' and 1000, times column 3 squared. It accumulates onto the caller's value
                    ' across elements and is halved after every element, without being reset.
                    pc_elementIStrength = pc_elementIStrength + pc_elem(s, x, IonNo) _
                        / imsddata.IonsData(IonNo, 4) / 1000.0# * imsddata.IonsData(IonNo, 3) * imsddata.IonsData(IonNo, 3)

                Next

                pc_elementIStrength = pc_elementIStrength / 2
                ' Cumulative tube permeate through element x is scaled by the stage's tube count
                ' held in TQTY(s).
                pf_cum_elem(s, x) = (pf_cum_elem(s, x - 1) + PF_Elem(s, x))
                pf_cum_elem_stage(s, x) = pf_cum_elem(s, x) * TQTY(s)
                PFtube(s) = PFtube(s) + PF_Elem(s, x)
                ' Recomputes reject concentration from the stored per-element feed and the
                ' averaged permeate concentration, rather than from the pass-loop values.
                For IonNo = 0 To 50

                    'Reject Concentration
                    rc_elem(s, x, IonNo) = (FFA(s, x) * FCA(s, x, IonNo) - PF_Elem(s, x) * pc_elem(s, x, IonNo)) / RFA(s, x)
                    rc_elementIStrength = rc_elementIStrength + rc_elem(s, x, IonNo) _
                        / imsddata.IonsData(IonNo, 4) / 1000 * imsddata.IonsData(IonNo, 3) * imsddata.IonsData(IonNo, 3)
                Next
                rc_elementIStrength = rc_elementIStrength / 2

                ' Moves this element's permeate mass into the stage total and clears scpk_elem so
                ' the next element starts from zero.
                For i = 0 To 50
                    scp_stg(s) = scp_stg(s) + scpk_elem(i)
                    scpk_elem(i) = 0.0
                Next

            Next
            ' Discards the PFtube sum built in the element loop and rebuilds it from PFA. The
            ' stage total is then the tube total times the tube count.
            PFtube(s) = 0.0F
            For elemNo As Integer = 1 To input.StagesList(s - 1).TubesList(0).MembraneList.Count
                PFtube(s) = PFtube(s) + PFA(s, elemNo)
            Next
            PFStotal(s) = PFtube(s) * input.StagesList(s - 1).TubesList.Count
            ' Example: 100 stage permeate, 10 tubes, 5 elements and an area of 400 give
            ' 100*1000/10/5/400 = 5. s - 1 and stageno refer to the same stage.
            LMHS(s) = PFStotal(s) * 1000.0F / input.StagesList(stageno).TubesList.Count / n / AperL
            PFtotal = PFtotal + PFStotal(s)

            Return True

    End Function

    ''' <summary>
    ''' Runs every element of stage stageno using rated element output scaled by net driving
    ''' pressure, with per-ion rejection, temperature and flux corrections from the first membrane.
    ''' OSPRx is ByRef, so element 1 starts from the caller's osmotic pressure difference and the
    ''' caller receives the last element's value. FCx is an array, so after the call it holds the
    ''' final reject concentrations, as in the other overload.
    ''' </summary>
    Public Function Calculate(ByRef input As clsPass, _
                              ByRef fdAnalysis As clsSegment, _
                              ByVal stageno As Integer, _
                              ByVal imsddata As clsDatabase, _
                              ByRef rejectasfeedflow As Single, _
                              ByRef rejectasfeedpressure As Single, _
                              ByVal EQTY As Integer, _
                              ByVal FCx() As Single, _
                              ByRef PFtotal As Single, _
                              ByRef PCx() As Single, _
                              ByRef PF_Elem(,) As Double, _
                              ByRef pcpf_elem(,,) As Double, _
                              ByRef pc_elem(,,) As Double, _
                              ByRef pf_cum_elem(,) As Double, _
                              ByRef pf_cum_elem_stage(,) As Double, _
                              ByRef PFtube() As Single, _
                              ByRef rc_elem(,,) As Double, _
                              ByRef rc_elementIStrength As Single, _
                              ByRef scp_stg() As Double, _
                              ByRef pc_elementIStrength As Single, _
                              ByRef PCA(,,) As Single, _
                              ByRef RCA(,,) As Single, _
                              ByRef FCA(,,) As Single, _
                              ByRef press_f As Single, _
                              ByRef FPA(,) As Single, _
                              ByRef FFA(,) As Single, _
                              ByRef RPA(,) As Single, _
                              ByRef RFA(,) As Single, _
                              ByRef OSPRx As Single, _
                              ByRef DPA(,) As Single, _
                              ByRef NDPA(,) As Single, _
                              ByRef RejOsmoPressure(,) As Double, _
                              ByRef Beta(,) As Single, _
                              ByVal SPIVal As Single, _
                              ByVal tdsbalancefactor() As Single) As Boolean

        Dim b As Single = 1.0F
        Dim c As Double = 1.0#
        Dim lclsTube As clsTube
        Dim lclsElem As clsElements
        Dim feedTds As Single
        Dim o As Single
        Dim q As Single

        lclsTube = input.StagesList(stageno).TubesList.Item(0)
        lclsElem = imsddata.ElementList.ElementDataByID(lclsTube.MembraneList.Item(0).ElementId)
        Dim d As Double = 1.0#
        Dim g As Single
        Dim PermFlowperElemperArea As Single
        PBP = input.StagesList(stageno).PermeatePressure.Value(PressureUnits.psi)
        FLUX = lclsElem.nprod
        MAge = input.MembraneAge
        FDVal = input.FluxDeclinePercentage
        FDfactor = Math.Pow((1.0F - FDVal * FDDFact / 100), MAge)
        SPIfactor = Math.Pow((1 + SPIVal / 100), MAge)
        If fdAnalysis.Temperature.Celsius >= 25 Then
            TCFF1 = lclsElem.tcff_a_25
        Else
            TCFF1 = lclsElem.tcff_u_25
        End If
        TCFF = Math.Exp(TCFF1 * (1 / (273.15 + fdAnalysis.Temperature.Celsius) - 1 / 298.15))   'TempCorrFactor
        NDPo = lclsElem.pnetn
        FFx = rejectasfeedflow
        FPx = rejectasfeedpressure
        n = lclsTube.MembraneList.Count
        DPfactor1 = lclsElem.pcoef
        DPfactor2 = lclsElem.pexp
        AperL = lclsElem.area
        s = stageno + 1
        If s = 1 Then
            PFtotal = 0.0F
        End If

        For ionIndex As Integer = 0 To 50
            ' Salt passage comes from the membrane's per-ion rejection, for example 90 % rejection
            ' gives 0.1.
            SPForIon(ionIndex) = 1.0F - (lclsTube.MembraneList(0).NF_Rejection.Ion(ionIndex) / 100)
            If fdAnalysis.Temperature.Celsius <= 25 Then
                ' The exponent is zero only when the temperature term cancels. Cooler feeds use
                ' NF_TCF1 and warmer feeds NF_TCF2, and passage is divided by TCFSP below.
                TCFSP(ionIndex) = Math.Exp(lclsTube.MembraneList(0).NF_TCF1.Ion(ionIndex) * (1 / (fdAnalysis.Temperature.Celsius + 273) - 1 / 298.15))
            Else
                TCFSP(ionIndex) = Math.Exp(lclsTube.MembraneList(0).NF_TCF2.Ion(ionIndex) * (1 / (fdAnalysis.Temperature.Celsius + 273) - 1 / 298.15))
            End If
            ' Average permeate per element area over EQTY elements. The flux factor equals
            ' exp(k*(17.64706 - PermFlowperElemperArea)), which is 1 when the two match and
            ' exceeds 1 at lower flux for a positive coefficient k.
            PermFlowperElemperArea = input.PermeateFlow.Value(FlowUnits.gpm) / (EQTY * AperL)
            TCFFlux(ionIndex) = Math.Exp(-(lclsTube.MembraneList(0).NF_FCF.Ion(ionIndex) * PermFlowperElemperArea)) / Math.Exp(-lclsTube.MembraneList(0).NF_FCF.Ion(ionIndex) * 17.64706)
        Next
        ' For element family 11 the fitted values from AutoCalcSPforION overwrite part of the
        ' rejection-derived passage.
        If lclsElem.Family = 11 Then
            AutoCalcSPforION(fdAnalysis, lclsTube)
        End If

        For x = 1 To n
            PF_Elem(s, x) = 0.0#
            DPx = 0.0F
            For IonNo = 0 To 50
                PCx(IonNo) = 0.0F
                RCx(IonNo) = 0.0F
            Next


            For t = 1 To 3
                ' A negative net driving pressure is replaced by 10 so permeate stays positive.
                NDPx = FPx - PBP - OSPRx
                If NDPx < 0.0F Then
                    NDPx = 10.0F
                End If

                ' Rated output is scaled linearly by the ratio of actual to rated net driving
                ' pressure. Example: rated 10 at 100, actual 80, with neutral factors, gives 8.
                PFx = FLUX * FDfactor / TCFF * NDPx / NDPo


                RFx = FFx - PFx
                ' Pressure drop follows a power law in feed flow using the element's pcoef and
                ' pexp.
                DPx = CSng(1.5 * DPfactor1 * (FFx / 1440.0F) ^ DPfactor2)

                RPx = FPx - DPx
                PTDS = 0.0F
                For IonNo = 0 To 50
                    If Not IonNo = 30 Then
                        ' Three inner iterations refine each ion's permeate concentration through
                        ' the log-mean of feed and reject concentration. RCx is zero on the very
                        ' first iteration, so the log is negative infinity, b is 0, and permeate
                        ' is 0. Example: feed 100, flows 20/2/18 give reject 111.1, then b =
                        ' 11.1/ln(1.111) = 105.4 on the next iteration.
                        For iteration As Integer = 1 To 3
                            c = SPForIon(IonNo)
                            If Not FCx(IonNo) = 0.0 Then
                                b = (RCx(IonNo) - FCx(IonNo)) / Math.Log(RCx(IonNo) / FCx(IonNo))
                                PCx(IonNo) = b * c / TCFSP(IonNo) * TCFFlux(IonNo) * SPIfactor * tdsbalancefactor(IonNo)
                                ' Passage rises linearly with membrane age, for example 5 % per
                                ' year over 2 years multiplies it by 1.1.
                                g = 1 + (MAge * lclsTube.MembraneList(0).NF_SPincreaseperyear.Ion(IonNo) / 100)
                                PCx(IonNo) = PCx(IonNo) * g
                                RCx(IonNo) = (FCx(IonNo) * FFx - PCx(IonNo) * PFx) / RFx
                            End If
                        Next
                    End If
                Next
                FeedOSMPx = Calosmpr(FCx, feedTds, _
                                     imsddata, fdAnalysis.Temperature.Celsius, True)
                PermOSMPx = Calosmpr(PCx, q, imsddata, fdAnalysis.Temperature.Celsius, True)
                If PermOSMPx < 0.0F Then
                    PermOSMPx = CSng(0)
                End If
                RejOSMPx = Calosmpr(RCx, o, imsddata, fdAnalysis.Temperature.Celsius, True)
                ' The driving osmotic term is the mean of feed and reject osmotic pressure minus
                ' permeate osmotic pressure. Example: 10 and 12 with permeate 1 give 10. Negative
                ' results are clamped to zero.
                OSPRx = (FeedOSMPx + RejOSMPx) / 2.0F - PermOSMPx
                If OSPRx < 0.0F Then
                    OSPRx = CSng(0)
                End If
                NDPx = FPx - PBP - OSPRx
            Next
            DPA(s, x) = DPx
            FFA(s, x) = FFx
            FPA(s, x) = FPx
            RFA(s, x) = RFx
            RPA(s, x) = RPx
            NDPA(s, x) = NDPx
            ' As in the other overload, the reject osmotic pressure keeps the running maximum
            ' along the tube.
            If RejOsmoPressure(s, x - 1) > RejOSMPx Then
                RejOsmoPressure(s, x) = RejOsmoPressure(s, x - 1)
            Else
                RejOsmoPressure(s, x) = RejOSMPx
            End If
            For IonNo = 0 To 50
                FCA(s, x, IonNo) = FCx(IonNo)
                PCA(s, x, IonNo) = PCx(IonNo)
                RCA(s, x, IonNo) = RCx(IonNo)
            Next
            PFA(s, x) = PFx
            Beta(s, x) = Math.Exp(lclsElem.bexp * PFx / ((FFx + RFx) / 2))

            ' The reject stream becomes the next element's feed. OSPRx and RCx are not reset, so
            ' the next element starts from these values.
            FPx = RPx 'in case there are multiple membranes, the previous reject pressure becomes the feed pressure for the next membrane
            FFx = RFx
            rejectasfeedflow = FFx 'in case there are multiple membranes, the previous reject flow becomes the feed flow for the next membrane
            rejectasfeedpressure = FPx
            For IonNo = 0 To 50
                FCx(IonNo) = RCx(IonNo)
            Next

            For IonNo = 0 To 50
                pcpf_elem(s, x, IonNo) = pcpf_elem(s, x, IonNo) + PFA(s, x) * PCA(s, x, IonNo)
                pcpf_cum_elem(s, x, IonNo) = pcpf_cum_elem(s, x - 1, IonNo) + pcpf_elem(s, x, IonNo)
            Next
            PF_Elem(s, x) = PF_Elem(s, x) + PFA(s, x)
            ' The same zero-permeate rules as the other overload keep the cumulative arrays
            ' consistent.
            If PF_Elem(s, x) > 0.0# And PF_Elem(s, x - 1) <= 0.0# And x > 1 Then 'If Q_out_GPM is greater than 0 and Q_in_GPM of previous sections is less than zero then; otherwise Eq(1) typically results in Q_out_g=0
                PF_Elem(s, x) = 0.0#
            End If
            If PF_Elem(s, x) = 0.0# Then 'if the sum of the permeate flows of the elements is equal to 0, then
                For IonNo = 0 To 50
                    pcpf_elem(s, x, IonNo) = pcpf_elem(s, x - 1, IonNo)
                Next
            End If
            For IonNo = 0 To 50

                'Permeate Concentration
                If PF_Elem(s, x) <> 0.0# Then
                    pc_elem(s, x, IonNo) = pcpf_elem(s, x, IonNo) / PF_Elem(s, x) 'Obtain the PermeateTDS as sum of Mass per unit volume
                Else
                    Debug.Print("Zero")
                End If
                pc_elementx(IonNo) = pc_elem(s, x, IonNo)

                pc_elementIStrength = pc_elementIStrength + pc_elem(s, x, IonNo) _
                    / imsddata.IonsData(IonNo, 4) / 1000.0# * imsddata.IonsData(IonNo, 3) * imsddata.IonsData(IonNo, 3)

            Next
            pc_elementIStrength = pc_elementIStrength / 2
            pf_cum_elem(s, x) = (pf_cum_elem(s, x - 1) + PF_Elem(s, x))
            pf_cum_elem_stage(s, x) = pf_cum_elem(s, x) * TQTY(s)
            PFtube(s) = PFtube(s) + PF_Elem(s, x)
            For IonNo = 0 To 50

                'Reject Concentration
                rc_elem(s, x, IonNo) = (FFA(s, x) * FCA(s, x, IonNo) - PF_Elem(s, x) * pc_elem(s, x, IonNo)) / RFA(s, x)
                rc_elementIStrength = rc_elementIStrength + rc_elem(s, x, IonNo) _
                    / imsddata.IonsData(IonNo, 4) / 1000 * imsddata.IonsData(IonNo, 3) * imsddata.IonsData(IonNo, 3)
            Next
            rc_elementIStrength = rc_elementIStrength / 2
            For i = 0 To 50
                scp_stg(s) = scp_stg(s) + scpk_elem(i)
                scpk_elem(i) = 0.0
            Next
        Next
        ' The stage total is the per-tube permeate summed from PFA times the tube count; LMHS then
        ' divides by tubes, elements and element area.
        PFtube(s) = 0.0F
        For elemNo As Integer = 1 To input.StagesList(s - 1).TubesList(0).MembraneList.Count
            PFtube(s) = PFtube(s) + PFA(s, elemNo)
        Next
        PFStotal(s) = PFtube(s) * input.StagesList(s - 1).TubesList.Count
        PFtotal = PFtotal + PFStotal(s)
        LMHS(s) = PFStotal(s) * 1000.0F / input.StagesList(stageno).TubesList.Count / n / AperL
        Return True
    End Function

    ''' <summary>
    ''' Below 65000 the coefficient is fixed at 1.384; above 150000 it stays at 1. Between those
    ''' limits it follows a curve in TDS/1000. Example: 100000 gives -0.4375 + 1.2062 + 8.3963/10 =
    ''' 1.608. At 65000 the curve gives 1.388, close to the fixed value.
    ''' </summary>
    Private Function Calc_SCC(ByVal feedtds As Single) As Single
        Dim scc As Single = 1

        If feedtds < 65000 Then
            scc = 1.384
        ElseIf feedtds >= 65000 And feedtds <= 150000 Then
            scc = -0.43752245 + 0.012061837 * (feedtds / 1000) + 8.396333906 / (feedtds / 1000) ^ (1 / 2)
        End If

        Return scc

    End Function
    'Finds the osmotic pressure for an array of ion concentrations.
    'lTds returns the summed concentration of the ions.

    Private Function Calosmpr(ByVal conc() As Single, ByRef lTds As Single, _
                                 ByVal c_ImsdData As clsDatabase, _
                                 ByVal temp As Single, _
                                 Optional ByVal bAutoBalance As Boolean = True) As Object

        ' The local k shadows the class field k.
        Dim sum As Single = 0.0F
        Dim osmp As Single = 0.0F
        Dim k As Double = 1.000000339
        Dim climinus As Single
        Dim doh As Single
        Dim cationIonStrength As Single = 0.0F
        Dim anionIonStrength As Single = 0.0F

        lTds = 0
        ' Ions 0 to 28 (except 24) and 29 to 47 (except 45) are summed into two group totals using
        ' IonsData column 5. The loop variable is the class field IonNo.
        For IonNo = 0 To 28
            If Not IonNo = 24 Then
                cationIonStrength = cationIonStrength + conc(IonNo) / c_ImsdData.IonsData(IonNo, 5) * 50
            End If
        Next IonNo

        For IonNo = 29 To 47
            If Not IonNo = 45 Then
                anionIonStrength = anionIonStrength + conc(IonNo) / c_ImsdData.IonsData(IonNo, 5) * 50
            End If
        Next IonNo
        ' A division by zero is possible when the larger group total is zero, which happens for an
        ' all-zero concentration array.
        If bAutoBalance Then
            If cationIonStrength - anionIonStrength > 0.0F Then
                climinus = 1.0F - (cationIonStrength - anionIonStrength) / cationIonStrength
                doh = 1.0F
            Else
                doh = 1.0F - (anionIonStrength - cationIonStrength) / _
                    anionIonStrength
                climinus = 1.0F
            End If
        End If
        ' The TDS sum covers every ion except 24, 45 and 30. Each ion's osmotic contribution uses
        ' IonsData columns 4 and 6.
        lTds = 0.0F
        For IonNo = 0 To 50
            If Not IonNo = 24 And Not IonNo = 45 And Not IonNo = 30 Then
                lTds = lTds + conc(IonNo)
                sum = sum + conc(IonNo) / c_ImsdData.IonsData(IonNo, 4) * c_ImsdData.IonsData(IonNo, 6)
            End If
        Next

        ' Osmotic pressure scales with absolute temperature. The result is returned boxed as
        ' Object, and callers convert it when they assign it to a Single.
        osmp = 0.0011266 * (Val(temp) + 273) * sum / k
        Return osmp

    End Function

#End Region

End Class
