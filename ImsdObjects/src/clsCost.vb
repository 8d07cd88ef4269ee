' Works out the cost of each cubic metre of product water from five parts: capital, chemicals,
' maintenance, membrane replacement and power. Each Calculate method derives one part into a
' private per-m3 field and copies it to its public result property. It then calls
' CalculateTotalWaterCost, which adds the five stored parts, so the methods can run in any order
' and the total follows the latest of each. Plant capacity reaches them as m3/h through PCm3hr,
' and the chemical part also reads c_design for recovery and currency code.
Option Explicit On
Public Class clsCost

#Region "Declerations"

    ''' <summary>
    ''' Per-m3 parts kept between calls so each recalculation of the total includes parts computed
    ''' earlier; a part not yet computed counts as 0.
    ''' </summary>
    Private CCPerM3 As Single
    Private PWcostPerM3 As Single
    Private chemCostPerM3 As Single
    Private MRcostPerM3 As Single
    Private MAcostPerM3 As Single
    ''' <summary>
    ''' First-pass recovery percentage, refreshed by CalculateChemicalCost.
    ''' </summary>
    Private totalsysrec As Single

#End Region
#Region "Properties"
    ''' <summary>
    ''' Must be set before CalculateChemicalCost, which reads its first pass and currency code.
    ''' </summary>
    Public Property c_design() As clsDesign

    Public Property cstInvestment() As Single = 0.0
    Public Property cstInterestRate() As Single = 0.0
    Public Property cstPlantFactor() As Single = 0.0
    Public Property cstPlantLife() As Single = 0.0
    Public Property cstPlantCapacity() As clsFlow = New clsFlow
    Public Property cstCapitalCost() As Single = 0.0
    Public Property cstTotalWaterCost() As Single = 0.0
    Public Property cstAcidDosing() As Single = 0.0
    Public Property cstAcidCost() As clsCostUnits = New clsCostUnits
    Public Property cstInhibitorDosing() As Single = 0.0
    Public Property cstInhibitorCost() As clsCostUnits = New clsCostUnits
    Public Property cstMaintainance() As Single = 0.0
    Public Property cstCalculateMaintainanace() As Single = 0.0
    Public Property cstChemicalCost As Single = 0.0
    Public Property cstMembraneLife() As Single = 0.0
    Public Property cstMembraneCost() As Single = 0.0
    Public Property cstNumberOfElement() As Single = 0.0
    Public Property cstMembraneReplacement() As Single = 0.0
    Public Property cstPowerCost() As Single = 0.0
    Public Property cstPowerConsumption() As Single = 0.0
    Public Property cstCalculatePowerCost() As Single = 0.0

    Public Property cmbCapitalCost() As String = ""
    Public Property cmbAcidDosingUnits() As String = ""
    Public Property cmbInhibitorDosingUnits() As String = ""
    Public Property cmbPowerConsumption() As String = ""
    Public Property cmbPlantCapacityUnit() As String = ""
    Public Property cmbAcidCostUnits() As String = ""
    Public Property cmbInhibitorCostUnits() As String = ""
    Public Property cstSpecificInvestment() As Single = 0.0

#End Region
#Region "Methods"

    Public Sub CalculateCapitalCost()
        Dim CRF As Single

        ' Percent to fraction, so 8 becomes 0.08; Val reads the number back from its text form.
        Dim interest As Single = CSng(Val(cstInterestRate) / 100)
        Dim FlowM3h As Single = PCm3hr()

        If interest > 0 And FlowM3h > 0 And cstPlantFactor > 0 And cstPlantLife > 0 Then
            ' Capital recovery factor. Example: interest 0.1 over 10 years gives 0.1 * 2.5937 /
            ' 1.5937, about 0.1627. With an investment of 1,000,000, 100 m3/h and plant factor 90,
            ' that is 162,745 / 788,400 m3, about 0.206 per m3.
            CRF = CSng(interest * (1 + interest) ^ cstPlantLife / ((1 + interest) ^ cstPlantLife - 1))
            ' The yearly capital charge over the water of a year: hours of a year, times m3/h,
            ' times the fraction of time the plant runs.
            CCPerM3 = (cstInvestment * CRF) / ((24 * 365) * FlowM3h * cstPlantFactor / 100)
        Else
            ' With no interest the investment is spread evenly over every year of the plant's
            ' life; if another input is zero here, CCPerM3 keeps its earlier value rather than
            ' being reset.
            If (interest = 0) And (cstPlantLife > 0) Then
                If (cstInvestment > 0) And (FlowM3h > 0) And (cstPlantFactor > 0) Then
                    CCPerM3 = cstInvestment / ((cstPlantLife * 24 * 365) * FlowM3h * cstPlantFactor / 100)
                End If
            Else
                ' Negative interest, or interest with no plant life, gives no capital cost.
                CRF = 0.0
                CCPerM3 = 0.0
            End If
        End If

        cstCapitalCost = CCPerM3
        CalculateTotalWaterCost()
    End Sub
    Public Sub CalculateChemicalCost()

        'calculate the cost of chemicals 
        'Acid
        Dim AcidDosingAmount As Single
        Dim InhibaitorDosing As Single
        ' The feed flow, m3/h: the plant capacity over the first-pass recovery.
        Dim FlowM3h As Single = PCm3hr() / (c_design.Passes(0).PermeateRecoveryPercentage / 100)
        If FlowM3h > 0 Then
            AcidDosingAmount = cstAcidDosing

            ' Each dose is brought to kg per m3 of feed: mg/l over 1000, or a mass rate over the
            ' feed flow, with lb rates scaled by 0.45359; an unrecognised unit string leaves the
            ' number as entered.
            Select Case cmbAcidDosingUnits
                Case "mg/l"
                    AcidDosingAmount = AcidDosingAmount / 1000
                Case "lb/hr"
                    AcidDosingAmount = (AcidDosingAmount / FlowM3h) * 0.45359
                Case "kg/hr"
                    AcidDosingAmount = AcidDosingAmount / FlowM3h
            End Select
            Dim AcidCostAmount As Single
            AcidCostAmount = cstAcidCost(CostUnits.DollerPerLb)
            ' When the chosen cost unit is per pound in the design's currency, the price is
            ' divided by 0.45359 to put it on the same per-kg basis as the kg/m3 dose.
            If cmbAcidCostUnits = c_design.CurrencyCode & "/lb" Then
                AcidCostAmount = AcidCostAmount / 0.45359
            End If

            'Inhibitor
            InhibaitorDosing = cstInhibitorDosing
            ' Same conversion as the acid dose.
            Select Case cmbInhibitorDosingUnits
                Case "mg/l"
                    InhibaitorDosing = InhibaitorDosing / 1000
                Case "lb/hr"
                    InhibaitorDosing = (InhibaitorDosing / FlowM3h) * 0.45359
                Case "kg/hr"
                    InhibaitorDosing = InhibaitorDosing / FlowM3h

            End Select

            Dim InhibaitorCost As Single
            InhibaitorCost = cstInhibitorCost(CostUnits.DollerPerLb)
            If cmbInhibitorCostUnits = c_design.CurrencyCode & "/lb" Then
                InhibaitorCost = InhibaitorCost / 0.45359
            End If

            ' Cost Of Consumables (Acid  And Itibitor)
            totalsysrec = c_design.Passes(0).PermeateRecoveryPercentage

            ' Chemical cost per m3 of feed, divided by the recovery fraction to charge it to each
            ' m3 of permeate. Example: 5 mg/l acid is 0.005 kg/m3, at 0.2 per kg that is 0.001,
            ' and at 75 percent recovery about 0.00133 per m3.
            chemCostPerM3 = (AcidDosingAmount * AcidCostAmount + InhibaitorDosing * InhibaitorCost) / (totalsysrec / 100)
        Else
            chemCostPerM3 = 0.0
        End If
        cstChemicalCost = chemCostPerM3
        CalculateTotalWaterCost()
    End Sub

    Public Sub CalculateMaintenance()
        Dim CmAnnual As Single
        Dim FlowM3h As Single = PCm3hr()
        If FlowM3h > 0 And cstPlantFactor > 0 Then
            ' Yearly maintenance is cstMaintainance percent of the investment, spread over a
            ' year's water of 8760 hours at the plant factor. Example: 2 percent of 1,000,000 is
            ' 20,000, over 788,400 m3 about 0.0254 per m3.
            CmAnnual = cstMaintainance * 0.01 * cstInvestment
            MAcostPerM3 = (CmAnnual) / (8760 * FlowM3h * (cstPlantFactor / 100))
        Else
            MAcostPerM3 = 0.0
        End If
        cstCalculateMaintainanace = MAcostPerM3
        CalculateTotalWaterCost()
    End Sub

    Public Sub CalculateMembraneReplacement()
        Dim MRmembraneAmount As Single
        Dim FlowM3h As Single = PCm3hr()
        If FlowM3h > 0 And cstMembraneLife > 0 And cstNumberOfElement > 0 And cstPlantFactor > 0 Then
            MRmembraneAmount = cstMembraneCost * cstNumberOfElement
            ' One full set of elements is spread over the water made during the membrane life in
            ' years. Example: 100 elements at 500, 5 years, 100 m3/h and factor 90 give 50,000 /
            ' 3,942,000, about 0.0127 per m3.
            MRcostPerM3 = (MRmembraneAmount) / ((cstMembraneLife * 24 * 365) * FlowM3h * (cstPlantFactor / 100))
        Else
            MRcostPerM3 = 0.0
        End If
        cstMembraneReplacement = MRcostPerM3
        CalculateTotalWaterCost()
    End Sub
    
    Public Sub CalculatePowerCost()
        ' A plain product with no flow term: consumption 3 at a price of 0.1 adds 0.3 to the
        ' total.
        PWcostPerM3 = cstPowerConsumption * cstPowerCost
        cstCalculatePowerCost = PWcostPerM3
        CalculateTotalWaterCost()
    End Sub

    Public Sub CalculateTotalWaterCost()

        Dim retval As Single
        ' If any part is negative the total stays at 0 instead of a partial sum.
        If CCPerM3 >= 0 And PWcostPerM3 >= 0 And chemCostPerM3 >= 0 And MRcostPerM3 >= 0 And MAcostPerM3 >= 0 Then
            retval = CCPerM3 + PWcostPerM3 + chemCostPerM3 + MRcostPerM3 + MAcostPerM3
        End If
        cstTotalWaterCost = retval
    End Sub

    ''' <summary>
    ''' Declared without a type, so it returns an Object, which callers assign to Single.
    ''' </summary>
    Public Function PCm3hr()

        Dim FlowConversion_PC As New clsFlow

        ' Passes the gallons-per-day reading of cstPlantCapacity into a fresh clsFlow in the unit
        ' named by cmbPlantCapacityUnit, then reads that back as m3/h.
        FlowConversion_PC.ValueInUnits(cmbPlantCapacityUnit) = cstPlantCapacity.Value(FlowUnits.GallonsPerDay)
        Return FlowConversion_PC.ValueInUnits("m3/h")
    End Function

#End Region
End Class
