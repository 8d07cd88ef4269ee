' Builds an analysis record from the form's current controls and writes it to a file with
' clsAnalysisFile.SaveFile. Each save routine creates a new clsAnalysis and clsAnalysisFile over
' ImsdData. It then fills the shared header fields (project, author, date, water type index and
' temperature) and copies one clsSegment of inputs plus the shared m_AnlysisOption before saving.
' The routines differ in which segment supplies the inputs: one passed by the caller,
' PostTreatmentInputs, or AnalysisSaveInputs. They also differ in which ion and unit labels are
' recorded.
Imports ImsdObjects

Partial Public Class frmImsFinal
  Inherits GalsaVik.frmBaseForms

  ''' <summary>
  ''' Water type name passed to clsWaterTypes.WaterTypeValue to get the saved WaterTypeIndex; it
  ''' stays "None" until other code assigns it.
  ''' </summary>
  Public tmpwatertype1 As String = "None"

  ''' <summary>
  ''' Post-treatment inputs saved by SavePTAnaxFile; must be assigned before that call, because its
  ''' PH is set directly.
  ''' </summary>
  Private PostTreatmentInputs As clsSegment
  ''' <summary>
  ''' Segment whose values SaveAnalysis_SaveFile copies into the record.
  ''' </summary>
  Private AnalysisSaveInputs As clsSegment



  ''' <summary>
  ''' Saves the feed analysis. Unlike the other two routines, it records the custom ion combo box
  ''' choices, the water type label, the ion total units and whether TDS or conductivity was typed
  ''' in, then copies m_PhInputs.
  ''' </summary>
  Sub SaveAnaxFile(ByVal fname As String, ByRef m_PhInputs As clsSegment)
    Dim m_Analysis As clsAnalysis
    Dim m_AnlysisFile As clsAnalysisFile

    m_Analysis = New clsAnalysis(ImsdData)
    m_AnlysisFile = New clsAnalysisFile(ImsdData)

    m_Analysis.ProjectName = tbProjectName2.Text.Trim()
    m_Analysis.CreatedBy = tbCalculatedby2.Text.Trim()
    m_Analysis.CreatedOn = lblDateActual.Text
    Dim m_Wt As New clsWaterTypes
    m_Analysis.WaterType = lblWaterType
    m_Analysis.WaterTypeIndex = m_Wt.WaterTypeValue(tmpwatertype1)
    m_Analysis.TemperatureUnit = lblTempUnits.Text
    m_Analysis.OsmoticPressureUnit = lblOsmoPressureUnit.Text
    m_Analysis.CustomCation1 = cmbCation1.Text
    m_Analysis.CustomCation2 = cmbCation2.Text
    m_Analysis.CustomCation3 = cmbCation3.Text
    m_Analysis.CustomAnion1 = cmbAnion1.Text
    m_Analysis.CustomAnion2 = cmbAnion2.Text
    m_Analysis.CationTotalUnit = lblCationTotalUnit.Text
    m_Analysis.AnionTotalUnit = lblAnionTotalUnit.Text

    m_Analysis.bIsBackcalculationTDS = bInputInTDSTextBox
    m_Analysis.bIsBackcalculationEcond = bInputInEcondTextBox


    ' A unit label containing "C" stores the reading as Celsius; any other label stores it as
    ' Fahrenheit.
    If lblTempUnits.Text.Contains("C") Then
      m_Analysis.Inputs.Temperature.Celsius = tbTemp.Value
    Else
      m_Analysis.Inputs.Temperature.Farenheit = tbTemp.Value
    End If
    m_Inputs.PH = tbAnaPH.Value
    m_Analysis.Inputs.CopyData(m_PhInputs)
    m_Analysis.AnalysisOptions.CopyData(m_AnlysisOption)
    m_AnlysisFile.Analysis = m_Analysis
    m_AnlysisFile.SaveFile(fname)
  End Sub

  ''' <summary>
  ''' Saves the post-treatment water: ion names come from the post-treatment labels, and pH from
  ''' tbPTpH is written into PostTreatmentInputs before that segment is copied.
  ''' </summary>
  Sub SavePTAnaxFile(ByVal fname As String)
    Dim m_Analysis As clsAnalysis
    Dim m_AnlysisFile As clsAnalysisFile

    m_Analysis = New clsAnalysis(ImsdData)
    m_AnlysisFile = New clsAnalysisFile(ImsdData)

    m_Analysis.ProjectName = tbProjectName2.Text.Trim()
    m_Analysis.CreatedBy = tbCalculatedby2.Text.Trim()
    m_Analysis.CreatedOn = lblDateActual.Text
    Dim m_Wt As New clsWaterTypes
    m_Analysis.WaterTypeIndex = m_Wt.WaterTypeValue(tmpwatertype1)
    m_Analysis.TemperatureUnit = lblTempUnits.Text
    m_Analysis.OsmoticPressureUnit = lblPTOsmoticPressureUnit.Text
    m_Analysis.CustomCation1 = lblPTCation1.Text
    m_Analysis.CustomCation2 = lblPTCation2.Text
    m_Analysis.CustomCation3 = lblPTCation3.Text
    m_Analysis.CustomAnion1 = lblPTAnion1.Text
    m_Analysis.CustomAnion2 = lblPTAnion2.Text
    If lblTempUnits.Text.Contains("C") Then
      m_Analysis.Inputs.Temperature.Celsius = tbTemp.Value
    Else
      m_Analysis.Inputs.Temperature.Farenheit = tbTemp.Value
    End If
    PostTreatmentInputs.PH = tbPTpH.Value
    m_Analysis.Inputs.CopyData(PostTreatmentInputs)
    m_Analysis.AnalysisOptions.CopyData(m_AnlysisOption)
    m_AnlysisFile.Analysis = m_Analysis
    m_AnlysisFile.SaveFile(fname)
  End Sub
  ''' <summary>
  ''' Records only the header and temperature here; no ion names or pH are set, so those values come
  ''' from AnalysisSaveInputs.
  ''' </summary>
  Sub SaveAnalysis_SaveFile(ByVal fname As String)
    Dim m_Analysis As clsAnalysis
    Dim m_AnlysisFile As clsAnalysisFile

    m_Analysis = New clsAnalysis(ImsdData)
    m_AnlysisFile = New clsAnalysisFile(ImsdData)

    m_Analysis.ProjectName = tbProjectName2.Text.Trim()
    m_Analysis.CreatedBy = tbCalculatedby2.Text.Trim()
    m_Analysis.CreatedOn = lblDateActual.Text
    Dim m_Wt As New clsWaterTypes
    m_Analysis.WaterTypeIndex = m_Wt.WaterTypeValue(tmpwatertype1)
    m_Analysis.TemperatureUnit = lblTempUnits.Text

    If lblTempUnits.Text.Contains("C") Then
      m_Analysis.Inputs.Temperature.Celsius = tbTemp.Value
    Else
      m_Analysis.Inputs.Temperature.Farenheit = tbTemp.Value
    End If

    m_Analysis.Inputs.CopyData(AnalysisSaveInputs)
    m_Analysis.AnalysisOptions.CopyData(m_AnlysisOption)
    m_AnlysisFile.Analysis = m_Analysis
    m_AnlysisFile.SaveFile(fname)
  End Sub

End Class
