Imports System.Math

''' <summary>
''' Inherits from clsElementsFileList and provides additional methods 
''' for getting list of elements by calculation method, etc.
''' </summary>
''' <remarks></remarks>
Public Class clsROElements
    Inherits clsElementsFileList
    ''' <summary>
    ''' Returns element data by custom identifier
    ''' </summary>
    ''' <param name="CustomIdentifier"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByCustomIdentifier(ByVal CustomIdentifier As String) As clsElements
        ' Nothing is returned only when no catalogue is loaded. A loaded catalogue with no match
        ' also gives Nothing, so callers cannot tell the two cases apart.
        If Records Is Nothing Then
            Return Nothing
        End If
        ' If several records share an identifier, only the first one in Records order is returned.
        Dim currentRecord As clsElements = (From rec In Records _
           Where rec.cus_identifier = CustomIdentifier).FirstOrDefault
        Return currentRecord
    End Function

    ''' <summary>
    ''' Returns element data by element id
    ''' </summary>
    ''' <param name="ElementId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByID(ByVal ElementId As Integer) As clsElements
        If Records Is Nothing Then
            Return Nothing
        End If
        Dim currentRecord As clsElements = (From rec In Records _
           Where rec.id = ElementId).FirstOrDefault
        Return currentRecord
    End Function

    ''' <summary>
    ''' Returns record by element name
    ''' </summary>
    ''' <param name="ElementName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByName(ByVal ElementName As String) As clsElements
        If Records Is Nothing Then
            Return Nothing
        End If
        ' Matching ignores case and leading or trailing spaces on both sides. For example, " abc "
        ' matches "ABC".
        Dim currentRecord As clsElements = (From rec In Records _
           Where rec.Ename.ToUpper.Trim = ElementName.ToUpper.Trim).FirstOrDefault
        Return currentRecord
    End Function

    ''' <summary>
    ''' Returns records that are part of a family of elements with the same family number
    ''' </summary>
    ''' <param name="FamilyNumber"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByFamilyNumber(ByVal FamilyNumber As Integer) As List(Of clsElements)
        ' Returns Nothing when no catalogue is loaded, but an empty list when it is loaded and
        ' nothing matches. Callers must handle both.
        If Records Is Nothing Then
            Return Nothing
        End If
        Dim currentRecordList As List(Of clsElements) = (From rec In Records _
           Where rec.Family = FamilyNumber).ToList
        Return currentRecordList
    End Function

    ''' <summary>
    ''' Returns records that are not in family 8 or 9
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByWithoutFamily() As List(Of clsElements)
        If Records Is Nothing Then
            Return Nothing
        End If
        ' Families 8 and 9 are also the families excluded by the other WithoutFamily searches.
        Dim currentRecordList As List(Of clsElements) = (From rec In Records _
           Where rec.Family <> 8 And rec.Family <> 9).ToList
        Return currentRecordList
    End Function

    ''' <summary>
    ''' Return list of eligible RO Architecture members except FamilyNumber
    ''' </summary>
    ''' <param name="FamilyNumber"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementListExceptSanRO(ByVal FamilyNumber As Integer) As List(Of clsElements)
        If Records Is Nothing Then
            Return Nothing
        End If
        ' Only the given family is excluded. Every other family stays in the list, including 8 and
        ' 9.
        Dim currentRecordList As List(Of clsElements) = (From rec In Records _
           Where rec.Family <> FamilyNumber).ToList
        Return currentRecordList
    End Function
    ''' <summary>
    ''' Return list of eligible RO Architecture members with specified water type
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByWaterType(ByVal WaterType As Integer) As List(Of clsElements)
        If Records Is Nothing Then
            Return Nothing
        End If
        ' A water type matches when the water_type_app text, with a comma put in front, contains
        ' the number between commas. For example, WaterType 3 matches "1,3,5,". The same text rule
        ' is used by every water-type filter in this class.
        Dim currentRecordList As List(Of clsElements) = (From rec In Records _
           Where ("," & rec.water_type_app.ToString).Contains("," & WaterType.ToString & ",") _
                 And rec.cus_identifier = "0").ToList
        Return currentRecordList
    End Function
    ''' <summary>
    ''' Return list of eligible RO Architecture members with specified water type
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByWaterTypeWithoutFamily(ByVal WaterType As Integer) As List(Of clsElements)
        If Records Is Nothing Then
            Return Nothing
        End If
        Dim currentRecordList As List(Of clsElements) = (From rec In Records _
           Where ("," & rec.water_type_app.ToString).Contains("," & WaterType.ToString & ",") _
                 And rec.cus_identifier = "0" _
                 And rec.Family <> 8 _
                 And rec.Family <> 9).ToList
        Return currentRecordList
    End Function

    ''' <summary>
    ''' Return list of eligible RO Architecture members for tds, water type, flow and temperature
    ''' </summary>
    ''' <param name="TdsReq"></param>
    ''' <param name="WaterType"></param>
    ''' <param name="FlowReqInGPM"></param>
    ''' <param name="tempcelsius"></param>
    ''' <param name="nocount"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByTdsWaterTypeFlow(ByVal TdsReq As Single, ByVal WaterType As Integer, _
            ByVal FlowReqInGPM As Single, ByVal tempcelsius As Single, ByVal nocount As Boolean) As List(Of clsElements)

        If Records Is Nothing Then
            Return Nothing
        End If

        ' Exactly 40 degrees takes the lower branch. Above 40 only family 9 is searched, and TDS
        ' and water type are not checked at all.
        If tempcelsius > 40 Then
            ' With nocount True only rows with common_elem_pass1 = 0 are returned, otherwise only
            ' rows with common_elem_pass1 = 1. The two sets never overlap.
            If nocount Then

                Dim currentRecordList As List(Of clsElements) = (From rec In Records _
                   Where rec.Family = 9 _
                         And FlowReqInGPM >= rec.permeate_min _
                         And FlowReqInGPM < rec.permeate_max _
                         And rec.cus_identifier = "0" _
                         And rec.common_elem_pass1 = 0).ToList

                Return currentRecordList

            Else
                Dim currentRecordList As List(Of clsElements) = (From rec In Records _
                   Where rec.Family = 9 _
                         And FlowReqInGPM >= rec.permeate_min _
                         And FlowReqInGPM < rec.permeate_max _
                         And rec.cus_identifier = "0" _
                         And rec.common_elem_pass1 = 1).ToList
                Return currentRecordList
            End If

        Else
            If nocount Then

                ' Below or at 40 degrees family 9 is excluded. TDS, flow and water type must all
                ' fall inside the element's ranges.
                Dim currentRecordList As List(Of clsElements) = (From rec In Records _
                   Where rec.Family <> 9 _
                         And FlowReqInGPM >= rec.permeate_min _
                         And FlowReqInGPM < rec.permeate_max _
                         And TdsReq >= rec.min_tds _
                         And TdsReq < rec.max_tds _
                         And ("," & rec.water_type_app.ToString).Contains("," & WaterType.ToString & ",") _
                         And rec.cus_identifier = "0" _
                         And rec.common_elem_pass1 = 0).ToList
                Return currentRecordList

            Else
                Dim currentRecordList As List(Of clsElements) = (From rec In Records _
                   Where rec.Family <> 9 _
                         And FlowReqInGPM >= rec.permeate_min _
                         And FlowReqInGPM < rec.permeate_max _
                         And TdsReq >= rec.min_tds _
                         And TdsReq < rec.max_tds _
                         And ("," & rec.water_type_app.ToString).Contains("," & WaterType.ToString & ",") _
                         And rec.cus_identifier = "0" _
                         And rec.common_elem_pass1 = 1).ToList
                Return currentRecordList
            End If
        End If

    End Function
    ''' <summary>
    ''' Return list of eligible RO Architecture members for tds, water type, flow and temperature
    ''' </summary>
    ''' <param name="TdsReq"></param>
    ''' <param name="WaterType"></param>
    ''' <param name="FlowReqInGPM"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByTdsWaterTypeFlowWithoutFamily(ByVal TdsReq As Single, ByVal WaterType As Integer, _
            ByVal FlowReqInGPM As Single) As List(Of clsElements)

        If Records Is Nothing Then
            Return Nothing
        End If
        ' No temperature is used here. The pass-1 flag is fixed at 1, and families 8 and 9 are
        ' both excluded.
        Dim currentRecordList As List(Of clsElements) = (From rec In Records _
           Where ("," & rec.water_type_app.ToString).Contains("," & WaterType.ToString & ",") _
                 And TdsReq >= rec.min_tds _
                 And TdsReq < rec.max_tds _
                 And FlowReqInGPM >= rec.permeate_min _
                 And FlowReqInGPM < rec.permeate_max _
                 And rec.cus_identifier = "0" _
                 And rec.common_elem_pass1 = 1 _
                 And rec.Family <> 8 _
                 And rec.Family <> 9).ToList
        Return currentRecordList

    End Function

    ''' <summary>
    ''' Return list of eligible RO Architecture members for water type, flow and temperature
    ''' </summary>
    ''' <param name="WaterType"></param>
    ''' <param name="FlowReqInGPM"></param>
    ''' <param name="tempcelsius"></param>
    ''' <param name="nocount"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByWaterTypeFlowPass2(ByVal WaterType As Integer, _
            ByVal FlowReqInGPM As Single, ByVal tempcelsius As Single, ByVal nocount As Boolean) As List(Of clsElements)

        If Records Is Nothing Then
            Return Nothing
        End If

        ' Same temperature split as the pass-1 search. Unlike the pass-1 hot branch, water type is
        ' still checked above 40 degrees, and TDS is never checked.
        If tempcelsius > 40 Then
            If nocount Then

                Dim currentRecordList As List(Of clsElements) = (From rec In Records _
                   Where rec.Family = 9 _
                         And FlowReqInGPM >= rec.permeate_min _
                         And FlowReqInGPM < rec.permeate_max _
                         And ("," & rec.water_type_app.ToString).Contains("," & WaterType.ToString & ",") _
                         And rec.cus_identifier = "0" _
                         And rec.common_elem_pass2 = 0).ToList
                Return currentRecordList

            Else

                Dim currentRecordList As List(Of clsElements) = (From rec In Records _
                   Where rec.Family = 9 _
                         And FlowReqInGPM >= rec.permeate_min _
                         And FlowReqInGPM < rec.permeate_max _
                         And ("," & rec.water_type_app.ToString).Contains("," & WaterType.ToString & ",") _
                         And rec.cus_identifier = "0" _
                         And rec.common_elem_pass2 = 1).ToList
                Return currentRecordList
            End If

        Else
            If nocount Then
                Dim currentRecordList As List(Of clsElements) = (From rec In Records _
                   Where rec.Family <> 9 _
                         And FlowReqInGPM >= rec.permeate_min _
                         And FlowReqInGPM < rec.permeate_max _
                         And ("," & rec.water_type_app.ToString).Contains("," & WaterType.ToString & ",") _
                         And rec.cus_identifier = "0" _
                         And rec.common_elem_pass2 = 0).ToList
                Return currentRecordList

            Else
                Dim currentRecordList As List(Of clsElements) = (From rec In Records _
                   Where rec.Family <> 9 _
                         And FlowReqInGPM >= rec.permeate_min _
                         And FlowReqInGPM < rec.permeate_max _
                         And ("," & rec.water_type_app.ToString).Contains("," & WaterType.ToString & ",") _
                         And rec.cus_identifier = "0" _
                         And rec.common_elem_pass2 = 1).ToList
                Return currentRecordList
            End If
        End If

    End Function
    ''' <summary>
    ''' Return list of eligible RO Architecture members for water type, flow and temperature
    ''' </summary>
    ''' <param name="WaterType"></param>
    ''' <param name="FlowReqInGPM"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByWaterTypeFlowPass2WithoutFamily(ByVal WaterType As Integer, _
            ByVal FlowReqInGPM As Single) As List(Of clsElements)

        If Records Is Nothing Then
            Return Nothing
        End If
        ' The pass-2 flag is fixed at 1 and families 8 and 9 are excluded, whatever the
        ' temperature.
        Dim currentRecordList As List(Of clsElements) = (From rec In Records _
           Where ("," & rec.water_type_app.ToString).Contains("," & WaterType.ToString & ",") _
                 And FlowReqInGPM >= rec.permeate_min _
                 And FlowReqInGPM < rec.permeate_max _
                 And rec.cus_identifier = "0" _
                 And rec.common_elem_pass2 = 1 _
                 And rec.Family <> 8 _
                 And rec.Family <> 9).ToList
        Return currentRecordList
    End Function
    ''' <summary>
    ''' Return list of eligible RO Architecture members based on language code
    ''' </summary>
    ''' <param name="LanguageNumber"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ElementDataByLanguage(ByVal LanguageNumber As Integer) As List(Of clsElements)
        If Records Is Nothing Then
            Return Nothing
        End If
        ' Uses the same number-then-comma text match as water type. There is no cus_identifier
        ' filter, so custom-identified records are included.
        Dim currentRecordList As List(Of clsElements) = (From rec In Records _
           Where ("," & rec.lang_in.ToString).Contains("," & LanguageNumber.ToString & ",")).ToList
        Return currentRecordList
    End Function
End Class

''' <summary>
''' Contains parameters that can be used to set toggles for reports, 
''' EOC tables, etc.
''' </summary>
''' <remarks></remarks>
Public Class clsDesignGuidelines
    ''' <summary>
    ''' Every column is held as text, so numeric guideline values must be parsed by whoever reads
    ''' them.
    ''' </summary>
    Public Property Parameter As String
    Public Property Unit As String
    Public Property Level As String
    Public Property BWNF As String
    Public Property BWHF As String
    Public Property BSC As String
    Public Property BSMFUF As String
    Public Property SWC As String
    Public Property SSC As String
    Public Property SSMFUF As String
    Public Property WCONV As String
    Public Property WMFUF As String
    Public Property ROPERMEATE As String
End Class

Public Class clsDesignLimit
End Class
