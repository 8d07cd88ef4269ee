''' <summary>
''' Holds one shared set of empty, named DataTable objects for report data, grouped by page and by
''' topic such as costs, power, warnings, flow diagram and chemicals. As public module fields they
''' are created once per process and stay the same instances, so any code can fill or read them and
''' rows persist between uses; nothing here adds columns or clears rows.
''' </summary>
Module modReports
    Public dtHeader1 As New DataTable("FirstPagePassesData1")
    Public dtHeader2 As New DataTable("FirstPagePassesData2")
    ''' <summary>
    ''' The TableName given here is what identifies a table inside a DataSet, and it can differ from
    ''' the field name, as with dtHeader3 named FirstPageHeader1.
    ''' </summary>
    Public dtHeader3 As New DataTable("FirstPageHeader1")
    Public dtSatData As New DataTable("SatData")
    Public dtIonData As New DataTable("IonData")
    Public dtStageData As New DataTable("FirstPageStageData")
    Public dtSecondPageData As New DataTable("SecondPageMembraneData")
    Public dtThirdPageLeftSideData As New DataTable("ThirdPagePassesData1")
    Public dtThirdPageRightSideData As New DataTable("ThirdPagePassesData2")
    Public dtThirdPageStageData As New DataTable("ThirdPageStageData")
    Public dtThirdPageIonData As New DataTable("ThirdPageIonData")
    Public dtThirdPageSatData As New DataTable("ThirdPageSatData")
    Public dtFourthPageLeftSideData As New DataTable("FourthPagePassesData1")
    Public dtFourthPageRightSideData As New DataTable("FourthPagePassesData2")
    Public dtFourthPageStageData As New DataTable("FourthPageStageData")
    Public dtFourthPageIonData As New DataTable("FourthPageIonData")
    Public dtFourthPageSatData As New DataTable("FourthPageSatData")
    Public dtCostInputs As New DataTable("CostInputData")
    Public dtCostResults As New DataTable("CostResults")
    Public dtPowerData As New DataTable("PowerRequirementCalc")
    Public dtWarningData As New DataTable("WarningStageData")
    Public dtFlowsWarningData As New DataTable("FlowRateWarning")
    Public dtSaturationWarningData As New DataTable("SaturationWarningData")
    Public dtFlowDiagramData As New DataTable("FlowDiagramData")
    Public dtFlowDiagramTemp As New DataTable("FlowdiagramTemp")
    Public dtFlowDiagramElementAge As New DataTable("FlowdiagramElementage")
    Public dtChemicalInputs As New DataTable("ChemicalCalculation")
    Public dtChemicalSummary As New DataTable("SummaryChemicalCost")
End Module
