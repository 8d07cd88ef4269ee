#Region "Imports"
Imports System.IO
Imports ImsdDatabase
Imports System.ComponentModel
#End Region

''' <summary>
''' Class used to read and write binary files with design.
''' </summary>
''' <remarks></remarks>
Public Class clsDesignFile

#Region " Private Constants "
    ''' <summary>
    ''' Format version stamped as the first Int32 of every binary design file that WriteDesign
    ''' writes. ReadDesign compares the stored number against thresholds from 4 to 32 to decide
    ''' which fields exist. A field appended to WriteDesign therefore needs a matching "Version
    ''' &gt;= N" gate in ReadDesign, with N equal to the new value of this number, and a default for
    ''' older files.
    ''' </summary>
    Private m_CurrentVersion As Integer = 32
#End Region

#Region "Pubic objects"

    ''' <summary>
    ''' Version of the file. It helps for the backwards compatibility.
    ''' </summary>
    ''' <remarks></remarks>
    Property Version As Integer
    ''' <summary>
    ''' Holds error message if occured querrying the file
    ''' </summary>
    ''' <remarks></remarks>
    Property ErrorMessage As String
    ''' <summary>
    ''' Variable to save a general design data. 
    ''' </summary>
    ''' <remarks></remarks>
    Property Design As clsDesign
    ''' <summary>
    ''' Holds counter using to locate records of the file
    ''' </summary>
    ''' <remarks></remarks>
    Property AnalysisCnt As Integer = 0
    ''' <summary>
    ''' Holds the accurate number of the current analysis in the analysis list
    ''' </summary>
    ''' <remarks></remarks>
    Property CurrentAnalysisFileNo As Integer = 0
    ''' <summary>
    ''' List containing files of analysis
    ''' </summary>
    ''' <remarks></remarks>
    Property AnalysisFileList As List(Of clsAnalysisFile)
    ''' <summary>
    ''' Flag indicating wheher thed file having a plant data associated
    ''' </summary>
    ''' <remarks></remarks>
    Property IsPlantData As Boolean
    ''' <summary>
    ''' File containing Plant Data
    ''' </summary>
    ''' <remarks></remarks>
    Property PlantDataFile As clsPlantDataFile
#End Region


    ''' <summary>
    ''' Method used to save the current data currently as a 'Design Document'.
    ''' </summary>
    ''' <param name="Filename">File Name</param>
    ''' <remarks></remarks>
    Public Function SaveFile(ByVal Filename As String) As Boolean
        ' FileMode.Create truncates an existing file or creates a new one. The stream goes into
        ' the shared fs field because WriteDesign takes no parameter and writes through fs, so fs
        ' must be assigned before WriteDesign runs.
        fs = New FileStream(Filename, FileMode.Create, FileAccess.ReadWrite, FileShare.ReadWrite)
        Try
            ' Any exception from WriteDesign passes through to the caller after Finally closes the
            ' stream, which can leave a partly written file on disk.
            WriteDesign()
        Finally
            fs.Close()
        End Try
        ' Reached only when WriteDesign completed, so the method either returns True or throws; it
        ' never returns False.
        Return True

    End Function

#Region "Private Objects"
    ''' <summary>
    ''' Stream shared by SaveFile, LoadFile and the read and write methods. It is also handed to
    ''' plant data and analysis objects so they read or write their sections at the current position
    ''' of the same stream. It is closed after each SaveFile or LoadFile, so calling WriteDesign,
    ''' ReadDesign or ReadDesignOldFormat directly requires assigning an open stream first.
    ''' </summary>
    Private fs As FileStream
    ''' <summary>
    ''' Element database given to the constructor. It is passed to new stages, analyses and plant
    ''' data objects. When saving it is searched for custom elements by identifier, and when loading
    ''' it receives the element records read from the file.
    ''' </summary>
    Private m_ImsdData As clsDatabase
#End Region

    ''' <summary>
    ''' Method used to save the current data currently as a 'Design Document'.
    ''' </summary>
    ''' <remarks></remarks>
    Public Function WriteDesign()
        ' The writer is never closed or disposed, because that would close fs, which SaveFile
        ' closes itself. Each Write overload picks its encoding from the static type of the value:
        ' Int32 and Single take 4 bytes, Boolean takes 1 byte and String gets a length prefix.
        ' Changing a property's type therefore changes the file layout and must be matched in
        ' ReadDesign.
        Dim flWriter As New BinaryWriter(fs)
        ' Becomes True once any membrane carries a custom identifier other than "" or "0". It
        ' decides whether the element records section is appended at the end of the file.
        Dim CustomIDContained As Boolean = False
        ' Used as a set of distinct custom identifiers, each stored with "_" plus the identifier
        ' as both key and value. Example: membranes with identifiers A1, A1 and B2 leave two
        ' entries, "_A1" and "_B2", so each element record is written once.
        Dim MembraneSet As New Microsoft.VisualBasic.Collection

        'Writign desing file
        'Write version
        flWriter.Write(m_CurrentVersion)

        With Me.Design
            ' Currency fields come straight after the version number. ReadDesign reads them only
            ' for version 22 and above, so older files go straight to the design options.
            flWriter.Write(.CurrencyCode)
            flWriter.Write(.CurrencyWithConuntryName)
            'Design Design  Options
            flWriter.Write(.DesignOptions.ConcentrateRecirculation)
            ' The ERD choice is stored as its Int32 enum value and cast back with CType on load,
            ' so renumbering ErdCalculationTypes would change the meaning of saved files.
            flWriter.Write(CInt(.DesignOptions.ERD))
            flWriter.Write(.DesignOptions.PermeateBlending)
            flWriter.Write(.DesignOptions.PermeateThrottling)
            flWriter.Write(.DesignOptions.PumpAuto)
            flWriter.Write(.DesignOptions.PumpManual)
            flWriter.Write(.DesignOptions.SplitPartial)
            flWriter.Write(.DesignOptions.PartialPass2)
            flWriter.Write(.DesignOptions.InterPassPump)
            ' Both option lists are written as single values that ReadDesign reads back with
            ' ReadString, for version 20 and above.
            flWriter.Write(.lstPrintOptions)
            flWriter.Write(.lstFlowOptions)

            'ERD
            With .ERDPressureWorkExchanger
                ' Pressures are always stored in psi through the unit-taking property, with the
                ' chosen unit string written beside them. On load the value is set in psi and the
                ' unit string restores the display unit.
                flWriter.Write(.BoostPressure(PressureUnits.psi))
                flWriter.Write(.BoostPressureUnit)
                flWriter.Write(.HPDifferential(PressureUnits.psi))
                flWriter.Write(.HPDifferentialUnit)
                flWriter.Write(.Leakage)
                flWriter.Write(.VolumetricMixing)
            End With

            ' The turbo ERD values are written whatever ERD option is selected, so both ERD blocks
            ' are always present in the file.
            With .ERDTurbo

                flWriter.Write(.BoostProvidedByPump(PressureUnits.psi))
                flWriter.Write(.BoostProvidedByPumpUnit)
                flWriter.Write(.BoostProvidedByTurbo(PressureUnits.psi))
                flWriter.Write(.BoostProvidedByTurboUnit)
                flWriter.Write(.TurbineExaustPressure(PressureUnits.psi))
                flWriter.Write(.TurbineExaustPressureUnit)
            End With

            ' Flow values are stored in gallons per day regardless of the unit shown, and
            ' ReadDesign sets them back in the same unit.
            flWriter.Write(.Stage2BypassFlow.Value(FlowUnits.GallonsPerDay))
            ' ReadDesign gates each of these scalar fields on the version that added it: bypass
            ' allow 9, center port 12, inter-pass pump 13, pressure drop 17 and its unit 23, the
            ' raw water and service flags 18, and the design flow field 19. The bypass flow above
            ' is gated on version 7.
            flWriter.Write(.Stage2BypassAllow)
            flWriter.Write(.CenterPort)
            flWriter.Write(.InterPassPump)
            flWriter.Write(.PressureDropDifference)
            flWriter.Write(.PressureDropDifferenceUnit)
            flWriter.Write(.InputRawWaterFlow)
            flWriter.Write(.PermeateToService)
            flWriter.Write(.PrimaryField_DesignFlow)
            ' The six flows, the percentage and the two train counts form one block that
            ' ReadDesign reads only for version 10 and above.
            flWriter.Write(.TotalPlantProductFlow.Value(FlowUnits.GallonsPerDay))
            flWriter.Write(.SplitPartialPass1Flow.Value(FlowUnits.GallonsPerDay))
            flWriter.Write(.PartialPass2Flow.Value(FlowUnits.GallonsPerDay))
            flWriter.Write(.Pass2ByPassFlow.Value(FlowUnits.GallonsPerDay))
            flWriter.Write(.Pass1PermeateToServiceFlow.Value(FlowUnits.GallonsPerDay))
            flWriter.Write(.TotalRawWaterFlow.Value(FlowUnits.GallonsPerDay))

            flWriter.Write(.SplitPartialAndPartialPass2Percentage)
            flWriter.Write(.NoTrainsPass1)
            flWriter.Write(.NoTrainsPass2)

            'passes of Pass Class - number of passes for each there are two object one for average of whole passes AveragePass
            flWriter.Write(.PassCount)

            ' ReadDesign reads exactly PassCount pass records, so PassCount must equal the number
            ' of items in Passes at save time. Otherwise every field after the passes is read from
            ' the wrong offset.
            For Each Pass As clsPass In .Passes
                With Pass
                    ' The per-pass field order is mirrored in ReadDesign. There,
                    ' ChemicalPercentage is read from version 5, ChemicalPercentageUnit from 8,
                    ' FForFluxLoss from 14, FluxDeclineUnit from 15 and RecirculationFlowpass2
                    ' from 29.
                    flWriter.Write(.AverageFlux(FluxUnits.gfd))
                    flWriter.Write(.AverageFluxUnit)
                    flWriter.Write(.BlendingFlow.Value(FlowUnits.GallonsPerDay))
                    flWriter.Write(.BlendingFlowUnit)
                    flWriter.Write(.ChemicalType)
                    flWriter.Write(.ChemicalPercentage)
                    ' The concentration is stored in ppm through the unit-taking property, and the
                    ' chosen unit string follows it.
                    flWriter.Write(.ChemicalConcentrationPercentage(DosingUnits.ppm))
                    flWriter.Write(.ChemicalPercentageUnit)
                    flWriter.Write(.FeedFlow.Value(FlowUnits.GallonsPerDay))
                    flWriter.Write(.FluxDeclineUnit)
                    flWriter.Write(.FluxDeclinePercentage)
                    flWriter.Write(.FForFluxLoss)
                    flWriter.Write(.FoulingFactor)
                    flWriter.Write(.MembraneAge)
                    flWriter.Write(.MembraneAgeUnit)
                    flWriter.Write(.PermeateFlow.Value(FlowUnits.GallonsPerDay))
                    flWriter.Write(.PermeateFlowUnit)
                    flWriter.Write(.PermeatePressure(PressureUnits.psi))
                    flWriter.Write(.PermeatePressureUnit)
                    flWriter.Write(.PermeatePressureOptions)
                    flWriter.Write(.PermeateRecoveryPercentage)
                    flWriter.Write(.PH)
                    flWriter.Write(.RecirculationFlow.Value(FlowUnits.GallonsPerDay))
                    flWriter.Write(.RecirculationFlowpass2.Value(FlowUnits.GallonsPerDay))
                    flWriter.Write(.RejectFlow.Value(FlowUnits.GallonsPerDay))
                    flWriter.Write(.SPIncrease)

                    ' Nested counts make the records self-describing: each pass holds a stage
                    ' count, each stage a tube count and each tube a membrane count. ReadDesign
                    ' loops on each count to rebuild the same tree.
                    flWriter.Write(.StagesList.Count)

                    With Pass

                        For Each Stage As clsStage In .StagesList
                            With Stage

                                'Booster Pump
                                flWriter.Write(.BoosterTurboPressure(PressureUnits.psi))
                                ' The booster pressure is stored in psi with its unit string, and
                                ' ReadDesign reads the unit back only from version 6.
                                flWriter.Write(.BoosterPressurePumpUnit)

                                'Permeate Pressure
                                flWriter.Write(.PermeatePressure(PressureUnits.psi))
                                ' In version 1 files an extra string sits between the booster
                                ' fields and these permeate pressure fields; ReadDesign reads it
                                ' and throws it away.
                                flWriter.Write(.PermeatePressureUnit)

                                ' IsHybrid is read back only from version 4.
                                flWriter.Write(.IsHybrid)

                                'stage properties
                                flWriter.Write(.TubesList.Count)

                                ' Each membrane stores only its element identity (id, name and
                                ' custom identifier); no other membrane property is written here.
                                For Each Tube As clsTube In Stage.TubesList
                                    With Tube

                                        flWriter.Write(.MembraneList.Count)
                                        For Each Membrane As clsMembrane In Tube.MembraneList
                                            With Membrane
                                                flWriter.Write(.ElementId)
                                                flWriter.Write(.ElementName)
                                                ' The custom identifier is read back only from
                                                ' version 21, the same version that added the
                                                ' element records section at the end.
                                                flWriter.Write(.Custom_Identifier)
                                                ' Example: "" and "0" count as no custom element.
                                                ' Any other text, such as "X7", sets the flag and is
                                                ' queued for the element section.
                                                If (.Custom_Identifier <> "" And .Custom_Identifier <> "0") Then
                                                    CustomIDContained = True
                                                    ' Checking Contains by key first keeps duplicates
                                                    ' out, since Collection.Add throws when the key
                                                    ' already exists.
                                                    If MembraneSet.Contains("_" & .Custom_Identifier) = False Then
                                                        MembraneSet.Add("_" & .Custom_Identifier, "_" & .Custom_Identifier)
                                                    End If
                                                End If
                                            End With
                                        Next
                                    End With
                                Next
                            End With
                        Next
                    End With
                End With
            Next

            ' The efficiency and cost fields are written for every file. ReadDesign reads this
            ' block only from version 26, and the stage 5 and 6 pump, motor and VFD efficiencies
            ' only from version 28.
            flWriter.Write(.PumpEfficiencyMain)
            flWriter.Write(.PumpEfficiencyPass2)
            flWriter.Write(.PumpEfficiencyERDBoost)
            flWriter.Write(.PumpEfficiencyBoosterStage2)
            flWriter.Write(.PumpEfficiencyBoosterStage3)
            flWriter.Write(.PumpEfficiencyBoosterStage4)
            flWriter.Write(.PumpEfficiencyBoosterStage5)
            flWriter.Write(.PumpEfficiencyBoosterStage6)
            flWriter.Write(.MotorEfficiencyMain)
            flWriter.Write(.MotorEfficiencyPass2)
            flWriter.Write(.MotorEfficiencyERDBoost)
            flWriter.Write(.MotorEfficiencyBoosterStage2)
            flWriter.Write(.MotorEfficiencyBoosterStage3)
            flWriter.Write(.MotorEfficiencyBoosterStage4)
            flWriter.Write(.MotorEfficiencyBoosterStage5)
            flWriter.Write(.MotorEfficiencyBoosterStage6)
            flWriter.Write(.VFDEfficiencyMain)
            flWriter.Write(.VFDEfficiencyPass2)
            flWriter.Write(.VFDEfficiencyERDBoost)
            flWriter.Write(.VFDEfficiencyBoosterStage2)
            flWriter.Write(.VFDEfficiencyBoosterStage3)
            flWriter.Write(.VFDEfficiencyBoosterStage4)
            flWriter.Write(.VFDEfficiencyBoosterStage5)
            flWriter.Write(.VFDEfficiencyBoosterStage6)
            ' The unit fields in this block are strings and the amounts are Singles in ReadDesign;
            ' the order must match the reader exactly, one field for one read.
            flWriter.Write(.PlantCapacityUnit)
            flWriter.Write(.SpecificInvestment)
            flWriter.Write(.InterestRate)
            flWriter.Write(.PlantFactor)
            flWriter.Write(.PowerCost)
            flWriter.Write(.PowerConsumptionUnit)
            flWriter.Write(.PowerConsumption)
            flWriter.Write(.Maintainance)
            flWriter.Write(.PlantLife)
            flWriter.Write(.MembraneLife)
            flWriter.Write(.MembraneCost)
            flWriter.Write(.InhibitorCostUnit)
            flWriter.Write(.InhibitorCost)
            flWriter.Write(.InhibitorDosingUnit)
            flWriter.Write(.InhibitorDosing)
            flWriter.Write(.AcidCostUnit)
            flWriter.Write(.AcidCost)
            flWriter.Write(.AcidDosingUnit)
            flWriter.Write(.AcidDosing)
            flWriter.Write(.NaOHDosingRate)
            flWriter.Write(.NaHCO3DosingRate)
            flWriter.Write(.Na2CO3DosingRate)
            flWriter.Write(.CaOH2DosingRate)
            flWriter.Write(.H2SO4DosingRate)
            flWriter.Write(.HClDosingRate)
            flWriter.Write(.CO2DosingRate)
            flWriter.Write(.NaOClDosingRate)

        End With

        'Write Plant data
        If Not PlantDataFile Is Nothing Then
            ' IsPlantData is reset to match what is actually written: it is True only when both
            ' the plant data file and its data exist. The flag comes before the plant data so the
            ' reader knows whether to parse that section.
            If Not PlantDataFile.PlantData Is Nothing Then
                Me.IsPlantData = True
                flWriter.Write(Me.IsPlantData)
                ' The plant data object writes its own section into fs right after the flag, at
                ' the shared stream position. ReadDesign calls ReadPlantData(fs) at the same
                ' point.
                PlantDataFile.WritePlantData(fs)
            Else
                Me.IsPlantData = False
                flWriter.Write(Me.IsPlantData)

            End If
        Else
            Me.IsPlantData = False
            flWriter.Write(Me.IsPlantData)

        End If

        'Write Analysis data
        flWriter.Write(Me.AnalysisCnt)
        ' AnalysisCnt is written as the record count, but the loop below writes every item in
        ' AnalysisFileList. ReadDesign reads up to AnalysisCnt records, so the two must agree or
        ' the custom element flag that follows is read from the wrong offset.
        flWriter.Write(Me.CurrentAnalysisFileNo)

        ' Each analysis writes its own record into fs at the current position, so the record order
        ' in the file follows the list order.
        For Each AnalysisFile As clsAnalysisFile In Me.AnalysisFileList
            AnalysisFile.WriteAnalysis(fs)
        Next
        ' The flag is written even when False, because ReadDesign for version 21 and above always
        ' reads this Boolean.
        flWriter.Write(CustomIDContained)

        If CustomIDContained Then
            Dim elt1 As clsElements
            ' The element count written here is the number of distinct identifiers, and ReadDesign
            ' uses it as its loop count.
            flWriter.Write(MembraneSet.Count)
            For Each strCustID As String In MembraneSet
                ' Strips the "_" key prefix, so "_X7" becomes "X7" before the database lookup.
                Dim myCustID As String = strCustID.Substring(1)
                ' The element must exist in the database under that custom identifier. If the
                ' lookup returns Nothing, the first member access inside the With block raises an
                ' exception, leaving a partly written file that SaveFile closes.
                elt1 = m_ImsdData.ElementList.ElementDataByCustomIdentifier(myCustID)
                With elt1
                    ' The full element record is embedded so the design carries its custom element
                    ' with it. ReadDesign rebuilds a clsElements from these fields and merges it
                    ' into the database by name. The reader substitutes defaults for fields that
                    ' older versions lack: SP to Na factors before 27, element_access before 30,
                    ' pexp before 31, borfacttemp before 32 and program_level before 25.
                    flWriter.Write(.id)
                    flWriter.Write(.code)
                    flWriter.Write(.Family)
                    flWriter.Write(.Original)
                    flWriter.Write(.Current)
                    flWriter.Write(.salt_trans)
                    flWriter.Write(.Ename)
                    flWriter.Write(.nprod)
                    flWriter.Write(.nrej)
                    flWriter.Write(.diam)
                    flWriter.Write(.length)
                    flWriter.Write(.area)
                    flWriter.Write(.mil)
                    flWriter.Write(.fpres)
                    flWriter.Write(.pnetn)
                    flWriter.Write(.fsal)
                    flWriter.Write(.prec)
                    flWriter.Write(.factor_1)
                    flWriter.Write(.B_exponent)
                    flWriter.Write(.leak)
                    flWriter.Write(.U_Upto25)
                    flWriter.Write(.U_Above25)
                    flWriter.Write(.tcff_u_25)
                    flWriter.Write(.tcff_a_25)
                    flWriter.Write(.bexp)
                    flWriter.Write(.water_type_app)
                    flWriter.Write(.min_tds)
                    flWriter.Write(.max_tds)
                    flWriter.Write(.permeate_min)
                    flWriter.Write(.permeate_max)
                    flWriter.Write(.Language)
                    flWriter.Write(.borfacttemp)
                    flWriter.Write(.nf_tds)
                    flWriter.Write(.level_access)
                    flWriter.Write(.spb_min)
                    flWriter.Write(.spb_max)
                    flWriter.Write(.fp_max)
                    flWriter.Write(.temp_max)
                    flWriter.Write(.ph_min)
                    flWriter.Write(.ph_max)
                    flWriter.Write(.atc)
                    flWriter.Write(.ndp_limit)
                    flWriter.Write(.blank_7)
                    flWriter.Write(.element_access)
                    flWriter.Write(.pexp)
                    flWriter.Write(.dp_max)
                    flWriter.Write(.dpfactor1)
                    flWriter.Write(.pcoef)
                    flWriter.Write(.dpfactor3)
                    flWriter.Write(.correction)
                    flWriter.Write(.factor)
                    flWriter.Write(.ndp_corr)
                    flWriter.Write(.coeff1)
                    flWriter.Write(.coeff2)
                    flWriter.Write(.coeff3)
                    flWriter.Write(.coeff4)
                    flWriter.Write(.bw_coeff1)
                    flWriter.Write(.bw_coeff2)
                    flWriter.Write(.bw_coeff3)
                    flWriter.Write(.Const1)
                    flWriter.Write(.Const2)
                    flWriter.Write(.Const3)
                    flWriter.Write(.Const4)
                    flWriter.Write(.Const5)
                    flWriter.Write(.Const6)
                    flWriter.Write(.SP_factor)
                    flWriter.Write(.Boron_factor)
                    flWriter.Write(.Silica_factor)
                    flWriter.Write(.NO3_factor)
                    flWriter.Write(.Ca_factor)
                    flWriter.Write(.Mg_factor)
                    flWriter.Write(.SO4_factor)
                    flWriter.Write(.Na_factor)
                    flWriter.Write(.temp_max_level_1_2)
                    flWriter.Write(.divc_spfactor)
                    flWriter.Write(.blank_20)
                    flWriter.Write(.blank_21)
                    flWriter.Write(.blank_22)
                    flWriter.Write(.blank_23)
                    flWriter.Write(.blank_24)
                    flWriter.Write(.blank_25)
                    flWriter.Write(.blank_26)
                    flWriter.Write(.blank_27)
                    flWriter.Write(.blank_28)
                    flWriter.Write(.description)
                    flWriter.Write(.lang_in)
                    flWriter.Write(.program_level)
                    flWriter.Write(.cus_identifier)
                    flWriter.Write(.oe_id)
                End With

            Next
        End If

        ' The function is declared without As, so True is returned as Object; SaveFile ignores the
        ' value.
        Return True
    End Function

    ''' <summary>
    ''' Method used to open the current data currently as a 'Design Document'.
    ''' </summary>
    ''' <remarks></remarks>
    Public Function ReadDesign() As Boolean
        ' Like the writer, the reader is left open so fs stays usable; LoadFile closes fs.
        Dim flReader As BinaryReader
        Try
            flReader = New BinaryReader(fs)
            ' Every later branch depends on this value. Fields that an older version lacks are not
            ' read and keep whatever value the Design created in the constructor already holds.
            Me.Version = flReader.ReadInt32
            Dim i As Integer
            Dim j As Integer
            Dim Membrane As clsMembrane
            With Me.Design
                ' Example: in a version 21 file both currency reads are skipped, so the next value
                ' read is the ConcentrateRecirculation Boolean.
                If Me.Version >= 22 Then
                    .CurrencyCode = flReader.ReadString
                    .CurrencyWithConuntryName = flReader.ReadString
                End If

                .DesignOptions.ConcentrateRecirculation = flReader.ReadBoolean
                .DesignOptions.ERD = CType(flReader.ReadInt32, ErdCalculationTypes)
                .DesignOptions.PermeateBlending = flReader.ReadBoolean
                .DesignOptions.PermeateThrottling = flReader.ReadBoolean
                .DesignOptions.PumpAuto = flReader.ReadBoolean
                ' PumpManual exists from version 16, the three split and partial options from 11
                ' and the option lists from 20. Each gate must stay at the same position as its
                ' field in WriteDesign.
                If Me.Version >= 16 Then
                    .DesignOptions.PumpManual = flReader.ReadBoolean
                End If
                If Me.Version >= 11 Then
                    .DesignOptions.SplitPartial = flReader.ReadBoolean
                    .DesignOptions.PartialPass2 = flReader.ReadBoolean
                    .DesignOptions.InterPassPump = flReader.ReadBoolean
                End If
                If Me.Version >= 20 Then
                    .lstPrintOptions = flReader.ReadString
                    .lstFlowOptions = flReader.ReadString
                End If

                'ERD
                With .ERDPressureWorkExchanger
                    ' The ERD blocks have no version gate, so every binary version contains them.
                    .BoostPressure(PressureUnits.psi) = flReader.ReadSingle
                    .BoostPressureUnit = flReader.ReadString
                    .HPDifferential(PressureUnits.psi) = flReader.ReadSingle
                    .HPDifferentialUnit = flReader.ReadString
                    .Leakage = flReader.ReadSingle
                    .VolumetricMixing = flReader.ReadSingle
                End With

                With .ERDTurbo
                    .BoostProvidedByPump(PressureUnits.psi) = flReader.ReadSingle
                    .BoostProvidedByPumpUnit = flReader.ReadString
                    .BoostProvidedByTurbo(PressureUnits.psi) = flReader.ReadSingle
                    .BoostProvidedByTurboUnit = flReader.ReadString
                    .TurbineExaustPressure(PressureUnits.psi) = flReader.ReadSingle
                    .TurbineExaustPressureUnit = flReader.ReadString
                End With

                ' From here each field is gated by the version that added it. The checks follow
                ' WriteDesign's field order rather than version order, so the version 23 check
                ' comes before the version 18 one.
                If Me.Version >= 7 Then
                    .Stage2BypassFlow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                End If
                If Me.Version >= 9 Then
                    .Stage2BypassAllow = flReader.ReadBoolean
                End If
                If Me.Version >= 12 Then
                    .CenterPort = flReader.ReadBoolean
                End If
                If Me.Version >= 13 Then
                    .InterPassPump = flReader.ReadBoolean
                End If
                If Me.Version >= 17 Then
                    .PressureDropDifference = flReader.ReadSingle
                End If
                If Me.Version >= 23 Then
                    .PressureDropDifferenceUnit = flReader.ReadString
                End If

                If Me.Version >= 18 Then
                    .InputRawWaterFlow = flReader.ReadBoolean
                    .PermeateToService = flReader.ReadBoolean
                End If
                If Me.Version >= 19 Then
                    .PrimaryField_DesignFlow = flReader.ReadInt32
                End If
                ' Example: a version 9 file has no flow block, so PassCount is read immediately
                ' after Stage2BypassAllow.
                If Me.Version >= 10 Then
                    .TotalPlantProductFlow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                    .SplitPartialPass1Flow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                    .PartialPass2Flow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                    .Pass2ByPassFlow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                    .Pass1PermeateToServiceFlow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                    .TotalRawWaterFlow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle

                    .SplitPartialAndPartialPass2Percentage = flReader.ReadSingle
                    .NoTrainsPass1 = flReader.ReadInt32
                    .NoTrainsPass2 = flReader.ReadInt32
                End If

                'passes of Pass Class - number of passes for each there are two object one for average of whole passes AveragePass
                .PassCount = flReader.ReadInt32

                ' Passes are appended with Add, so reading into a Design that already holds passes
                ' leaves the old ones in front of the loaded ones.
                For i = 1 To .PassCount
                    Dim Pass As New clsPass
                    With Pass
                        .AverageFlux(FluxUnits.gfd) = flReader.ReadSingle
                        .AverageFluxUnit = flReader.ReadString
                        .BlendingFlow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                        .BlendingFlowUnit = flReader.ReadString
                        .ChemicalType = flReader.ReadString

                        If Me.Version >= 5 Then
                            .ChemicalPercentage = flReader.ReadSingle
                        End If

                        .ChemicalConcentrationPercentage(DosingUnits.ppm) = flReader.ReadSingle
                        If Me.Version >= 8 Then
                            .ChemicalPercentageUnit = flReader.ReadString
                        End If
                        .FeedFlow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                        If Me.Version >= 15 Then
                            .FluxDeclineUnit = flReader.ReadInt32
                        End If
                        .FluxDeclinePercentage = flReader.ReadSingle
                        If Me.Version >= 14 Then
                            .FForFluxLoss = flReader.ReadInt32
                        End If
                        .FoulingFactor = flReader.ReadSingle
                        .MembraneAge = flReader.ReadSingle
                        .MembraneAgeUnit = flReader.ReadString
                        .PermeateFlow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                        .PermeateFlowUnit = flReader.ReadString
                        .PermeatePressure(PressureUnits.psi) = flReader.ReadSingle
                        .PermeatePressureUnit = flReader.ReadString
                        .PermeatePressureOptions = flReader.ReadString
                        .PermeateRecoveryPercentage = flReader.ReadSingle
                        .PH = flReader.ReadSingle
                        .RecirculationFlow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                        If Me.Version >= 29 Then
                            .RecirculationFlowpass2.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                        End If

                        '
                        ' this is now feedflow-concentrate recirc (10/23/2013)
                        .RejectFlow.Value(FlowUnits.GallonsPerDay) = flReader.ReadSingle
                        '
                        .SPIncrease = flReader.ReadSingle
                    End With

                    ' The stage count sits after the last pass field and sets how many clsStage
                    ' objects are built for this pass.
                    Dim count As Integer = flReader.ReadInt32
                    For j = 1 To count
                        'stage properties
                        Dim Stage As New clsStage(m_ImsdData)
                        With Stage
                            .BoosterTurboPressure(PressureUnits.psi) = flReader.ReadSingle
                            If Me.Version >= 6 Then
                                .BoosterPressurePumpUnit = flReader.ReadString
                            End If
                            'in Version 1 this property was Series ERD
                            Dim SeriesERD As String
                            ' Version 1 stored an extra string here. It is read only to move the
                            ' stream past it, and the value is not used.
                            If Me.Version = 1 Then
                                SeriesERD = flReader.ReadString
                            End If
                            .PermeatePressure(PressureUnits.psi) = flReader.ReadSingle
                            .PermeatePressureUnit = flReader.ReadString
                            If Me.Version >= 4 Then
                                .IsHybrid = flReader.ReadBoolean
                            End If

                            ' Tube and membrane counts come from the file. A count of 0 leaves the
                            ' list empty and moves straight on to the next record.
                            Dim tubeCount As Integer = flReader.ReadInt32
                            For k As Integer = 1 To tubeCount
                                Dim Tube As New clsTube
                                With Tube

                                    Dim membraneCount As Integer = flReader.ReadInt32
                                    For l As Integer = 1 To membraneCount
                                        ' Membranes built here get no database reference, because
                                        ' Data stays Nothing. Only the element id, the name and,
                                        ' from version 21, the custom identifier are restored.
                                        Dim Data As ImsdDatabase.clsDatabase = Nothing
                                        Membrane = New clsMembrane(Data, 1)
                                        With Membrane
                                            .ElementId = flReader.ReadInt32
                                            .ElementName = flReader.ReadString
                                            If Me.Version >= 21 Then
                                                .Custom_Identifier = flReader.ReadString
                                            End If
                                        End With
                                        .MembraneList.Add(Membrane)
                                    Next
                                End With

                                .TubesList.Add(Tube)

                            Next
                        End With
                        ' Each stage is attached to its pass once its tubes are complete, and the
                        ' pass is added to the design after its last stage, keeping the tree order
                        ' of the file.
                        Pass.StagesList.Add(Stage)
                    Next
                    .Passes.Add(Pass)
                Next

            End With

            ' Version 26 and later files hold the efficiency and cost block, while older files
            ' keep the values already in Design. Version 28 adds the stage 5 and 6 entries inside
            ' each of the pump, motor and VFD groups.
            If Not Version < 26 Then
                With Me.Design
                    .PumpEfficiencyMain = flReader.ReadSingle
                    .PumpEfficiencyPass2 = flReader.ReadSingle
                    .PumpEfficiencyERDBoost = flReader.ReadSingle
                    .PumpEfficiencyBoosterStage2 = flReader.ReadSingle
                    .PumpEfficiencyBoosterStage3 = flReader.ReadSingle
                    .PumpEfficiencyBoosterStage4 = flReader.ReadSingle
                    If Me.Version >= 28 Then
                        .PumpEfficiencyBoosterStage5 = flReader.ReadSingle
                        .PumpEfficiencyBoosterStage6 = flReader.ReadSingle
                    End If
                    .MotorEfficiencyMain = flReader.ReadSingle
                    .MotorEfficiencyPass2 = flReader.ReadSingle
                    .MotorEfficiencyERDBoost = flReader.ReadSingle
                    .MotorEfficiencyBoosterStage2 = flReader.ReadSingle
                    .MotorEfficiencyBoosterStage3 = flReader.ReadSingle
                    .MotorEfficiencyBoosterStage4 = flReader.ReadSingle
                    If Me.Version >= 28 Then
                        .MotorEfficiencyBoosterStage5 = flReader.ReadSingle
                        .MotorEfficiencyBoosterStage6 = flReader.ReadSingle
                    End If
                    .VFDEfficiencyMain = flReader.ReadSingle
                    .VFDEfficiencyPass2 = flReader.ReadSingle
                    .VFDEfficiencyERDBoost = flReader.ReadSingle
                    .VFDEfficiencyBoosterStage2 = flReader.ReadSingle
                    .VFDEfficiencyBoosterStage3 = flReader.ReadSingle
                    .VFDEfficiencyBoosterStage4 = flReader.ReadSingle
                    If Me.Version >= 28 Then
                        .VFDEfficiencyBoosterStage5 = flReader.ReadSingle
                        .VFDEfficiencyBoosterStage6 = flReader.ReadSingle
                    End If
                    .PlantCapacityUnit = flReader.ReadString
                    .SpecificInvestment = flReader.ReadSingle
                    .InterestRate = flReader.ReadSingle
                    .PlantFactor = flReader.ReadSingle
                    .PowerCost = flReader.ReadSingle
                    .PowerConsumptionUnit = flReader.ReadString
                    .PowerConsumption = flReader.ReadSingle
                    .Maintainance = flReader.ReadSingle
                    .PlantLife = flReader.ReadSingle
                    .MembraneLife = flReader.ReadSingle
                    .MembraneCost = flReader.ReadSingle
                    .InhibitorCostUnit = flReader.ReadString
                    .InhibitorCost = flReader.ReadSingle
                    .InhibitorDosingUnit = flReader.ReadString
                    .InhibitorDosing = flReader.ReadSingle
                    .AcidCostUnit = flReader.ReadString
                    .AcidCost = flReader.ReadSingle
                    .AcidDosingUnit = flReader.ReadString
                    .AcidDosing = flReader.ReadSingle
                    .NaOHDosingRate = flReader.ReadSingle
                    .NaHCO3DosingRate = flReader.ReadSingle
                    .Na2CO3DosingRate = flReader.ReadSingle
                    .CaOH2DosingRate = flReader.ReadSingle
                    .H2SO4DosingRate = flReader.ReadSingle
                    .HClDosingRate = flReader.ReadSingle
                    .CO2DosingRate = flReader.ReadSingle
                    .NaOClDosingRate = flReader.ReadSingle
                End With
            End If

            'Read Analysis data
            If Me.Version <= 2 Then

                ' Versions 1 and 2 have no plant data flag, so the analysis count comes first.
                ' From version 3 the flag and any plant data come before it.
                Dim count As Integer = flReader.ReadInt32
                CurrentAnalysisFileNo = flReader.ReadInt32

                For i = 1 To count
                    ' The end-of-stream check stops the loop when the count is larger than the
                    ' number of records present, so fewer analyses are loaded instead of failing
                    ' on a read past the end.
                    If fs.Position >= fs.Length Then Exit For
                    'read analysis 
                    Dim anf As New clsAnalysisFile(m_ImsdData)
                    anf.ReadAnalysis(fs)
                    Me.AnalysisFileList.Add(anf)

                Next

            Else
                'Read Plant data
                Me.IsPlantData = flReader.ReadBoolean
                ' A new plant data object replaces any earlier one and reads its section from the
                ' current position, directly after the flag.
                If Me.IsPlantData = True Then
                    PlantDataFile = New clsPlantDataFile(m_ImsdData)
                    Me.PlantDataFile.ReadPlantData(fs)
                End If

                Dim count As Integer = flReader.ReadInt32
                CurrentAnalysisFileNo = flReader.ReadInt32

                For i = 1 To count
                    If fs.Position >= fs.Length Then Exit For
                    'read analysis 
                    Dim anf As New clsAnalysisFile(m_ImsdData)
                    anf.ReadAnalysis(fs)
                    Me.AnalysisFileList.Add(anf)

                Next
            End If
            ' The custom element section exists from version 21 and always starts with the Boolean
            ' flag written by WriteDesign.
            If Not Version < 21 Then
                Dim hasCustomIdentifier As Boolean = False
                hasCustomIdentifier = flReader.ReadBoolean
                If hasCustomIdentifier Then
                    Dim MembraneSet As New Microsoft.VisualBasic.Collection
                    Dim elt1 As ImsdDatabase.clsElements
                    Dim cnt As Integer = flReader.ReadInt32
                    For i = 1 To cnt
                        ' Each record is read in the order WriteDesign wrote it, with version
                        ' gates only where a field was added later.
                        elt1 = New ImsdDatabase.clsElements
                        With elt1
                            .id = flReader.ReadInt32
                            .code = flReader.ReadString
                            .Family = flReader.ReadInt32
                            .Original = flReader.ReadInt32
                            .Current = flReader.ReadInt32
                            .salt_trans = flReader.ReadInt32
                            .Ename = flReader.ReadString
                            .nprod = flReader.ReadInt32
                            .nrej = flReader.ReadSingle
                            .diam = flReader.ReadSingle
                            .length = flReader.ReadSingle
                            .area = flReader.ReadInt32
                            .mil = flReader.ReadInt32
                            .fpres = flReader.ReadInt32
                            .pnetn = flReader.ReadSingle
                            .fsal = flReader.ReadSingle
                            .prec = flReader.ReadSingle
                            .factor_1 = flReader.ReadSingle
                            .B_exponent = flReader.ReadInt32
                            .leak = flReader.ReadSingle
                            .U_Upto25 = flReader.ReadSingle
                            .U_Above25 = flReader.ReadSingle
                            .tcff_u_25 = flReader.ReadSingle
                            .tcff_a_25 = flReader.ReadSingle
                            .bexp = flReader.ReadSingle
                            .water_type_app = flReader.ReadString
                            .min_tds = flReader.ReadSingle
                            .max_tds = flReader.ReadSingle
                            .permeate_min = flReader.ReadSingle
                            .permeate_max = flReader.ReadSingle
                            .Language = flReader.ReadString
                            ' Files before version 32 have no borfacttemp, so 1.0 is used instead.
                            If Not Version < 32 Then
                                .borfacttemp = flReader.ReadSingle
                            Else
                                .borfacttemp = 1.0
                            End If
                            .nf_tds = flReader.ReadInt32
                            .level_access = flReader.ReadInt32
                            .spb_min = flReader.ReadSingle
                            .spb_max = flReader.ReadSingle
                            .fp_max = flReader.ReadSingle
                            .temp_max = flReader.ReadSingle
                            .ph_min = flReader.ReadSingle
                            .ph_max = flReader.ReadSingle
                            .atc = flReader.ReadSingle
                            .ndp_limit = flReader.ReadSingle
                            .blank_7 = flReader.ReadSingle
                            If Not Version < 30 Then
                                .element_access = flReader.ReadString
                            Else
                                ' Before version 30 the element_access string is absent, and the
                                ' fixed value "0,1," is used; it is not interpreted here.
                                .element_access = "0,1,"
                            End If
                            If Not Version < 31 Then
                                .pexp = flReader.ReadSingle
                            Else
                                ' Before version 31 pexp is absent and is set to 1.4.
                                .pexp = 1.4
                            End If
                            .dp_max = flReader.ReadSingle
                            .dpfactor1 = flReader.ReadSingle
                            .pcoef = flReader.ReadSingle
                            .dpfactor3 = flReader.ReadSingle
                            .correction = flReader.ReadSingle
                            .factor = flReader.ReadSingle
                            .ndp_corr = flReader.ReadSingle
                            .coeff1 = flReader.ReadSingle
                            .coeff2 = flReader.ReadSingle
                            .coeff3 = flReader.ReadSingle
                            .coeff4 = flReader.ReadSingle
                            .bw_coeff1 = flReader.ReadSingle
                            .bw_coeff2 = flReader.ReadSingle
                            .bw_coeff3 = flReader.ReadSingle
                            .Const1 = flReader.ReadSingle
                            .Const2 = flReader.ReadSingle
                            .Const3 = flReader.ReadSingle
                            .Const4 = flReader.ReadSingle
                            .Const5 = flReader.ReadSingle
                            .Const6 = flReader.ReadSingle
                            ' The eight ion factors were added in version 27, and older files get
                            ' 1.0 for each.
                            If Not Version < 27 Then
                                .SP_factor = flReader.ReadSingle
                                .Boron_factor = flReader.ReadSingle
                                .Silica_factor = flReader.ReadSingle
                                .NO3_factor = flReader.ReadSingle
                                .Ca_factor = flReader.ReadSingle
                                .Mg_factor = flReader.ReadSingle
                                .SO4_factor = flReader.ReadSingle
                                .Na_factor = flReader.ReadSingle
                            Else
                                .SP_factor = 1.0
                                .Boron_factor = 1.0
                                .Silica_factor = 1.0
                                .NO3_factor = 1.0
                                .Ca_factor = 1.0
                                .Mg_factor = 1.0
                                .SO4_factor = 1.0
                                .Na_factor = 1.0
                            End If
                            .temp_max_level_1_2 = flReader.ReadSingle
                            .divc_spfactor = flReader.ReadSingle
                            .blank_20 = flReader.ReadString
                            .blank_21 = flReader.ReadString
                            .blank_22 = flReader.ReadString
                            .blank_23 = flReader.ReadString
                            .blank_24 = flReader.ReadString
                            .blank_25 = flReader.ReadString
                            .blank_26 = flReader.ReadString
                            .blank_27 = flReader.ReadString
                            .blank_28 = flReader.ReadString
                            .description = flReader.ReadString
                            .lang_in = flReader.ReadString
                            ' Before version 25 program_level is set to "1,2,3,4".
                            If Not Version < 25 Then
                                .program_level = flReader.ReadString
                            Else
                                .program_level = "1,2,3,4"
                            End If
                            .cus_identifier = flReader.ReadString
                            .oe_id = flReader.ReadInt32
                        End With
                        ' The file's record is merged by element name (Ename), not by custom
                        ' identifier. If the database already has an element of that name, its
                        ' data is overwritten through CopyData; otherwise the record is added.
                        ' Opening a design therefore changes the in-memory element list.
                        Dim myElt As ImsdDatabase.clsElements = m_ImsdData.ElementList.ElementDataByName(elt1.Ename)
                        If Not myElt Is Nothing Then
                            myElt.CopyData(elt1)
                        Else
                            m_ImsdData.ElementList.AddRecord(elt1)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' Any read error, including a read past the end of a short file, makes the method
            ' return False. Fields and lists filled before the error stay filled, and ErrorMessage
            ' is not set on this path.
            ReadDesign = False
            Exit Function
        End Try

        ReadDesign = True
    End Function

    ''' <summary>
    ''' Method used to open the current data currently as a 'Design Document' in an Old .des format
    ''' </summary>
    ''' <remarks></remarks>
    Public Function ReadDesignOldFormat() As Boolean
        Dim StrList As String()
        Dim str As String
        Dim SearchStageHybrid As Integer
        Dim SearchStageTubeCount As Integer

        ' The old format is plain text. The whole stream is read and split into lines, and every
        ' value is then taken from a fixed line index.
        Dim reader As New StreamReader(fs)
        str = reader.ReadToEnd
        ' Splitting on carriage return alone leaves a line feed at the start of each later line in
        ' CR LF files. That is why the comparisons below test vbLf + "True" and why values are
        ' trimmed or converted numerically.
        StrList = str.Split(Chr(13))

        If StrList.Length <= 0 Then
            ErrorMessage = "Invalid File data"
            Return (False)
        End If

        ' A single element means no carriage return was found, so the text is split on line feeds
        ' instead.
        If StrList.Length = 1 Then
            StrList = str.Split(Chr(10))
        End If

        If StrList.Length <= 0 Then
            ErrorMessage = "Invalid File data"
            Return (False)
        End If

        ' Val reads the leading number of the first line. Text that does not start with a number
        ' gives 0 and is rejected here, like any value below 2008.
        If Val(StrList(0)) < 2008 Then
            ErrorMessage = "Unknown data format or Older than 2008 Format"
            Return (False)
        End If

        'read analysis 
        Dim anf As clsAnalysisFile
        ' The analysis is parsed from the same line list before the design fields, and it is added
        ' to AnalysisFileList at the end of this method.
        anf = New clsAnalysisFile(m_ImsdData)
        With anf
            .ReadAnalysisOldFormat(StrList)
        End With

        'Read Design Data
        Version = 0

        With Design
            ' Entries 85 to 88 hold the four design options as text that VB converts to Boolean on
            ' assignment. A value that cannot be converted raises an exception that leaves this
            ' method.
            .DesignOptions.ConcentrateRecirculation = StrList(86)
            .DesignOptions.PermeateBlending = StrList(85)
            .DesignOptions.PermeateThrottling = StrList(87)
            .DesignOptions.PumpManual = StrList(88)

            ' PassCount comes from entry 98, and only the value 2 adds a second pass further down.
            .PassCount = StrList(98)

            'passes of Pass Class - number of passes for each there are two object one for average of whole passes AveragePass
            Dim Pass As New clsPass
            ' AveragePass is replaced by a new object when a second pass is read, and it is added
            ' to Passes only in that case.
            Dim AveragePass As New clsPass
            With Pass

                .PH = ConvertComma(StrList(57))
                .PermeateRecoveryPercentage = ConvertComma(StrList(72))

                ' The flow unit code in entry 66 sets the unit for the permeate, feed, reject and
                ' recirculation values. Example: code 2 gives "m3/h", so entry 73 is stored as a
                ' permeate flow in m3/h.
                .PermeateFlowUnit = GetFlowUnitOldDes(StrList(66))
                .PermeateFlow.ValueInUnits(.PermeateFlowUnit) = ConvertComma(StrList(73))
                .FeedFlow.ValueInUnits(.PermeateFlowUnit) = ConvertComma(StrList(75))
                .RejectFlow.ValueInUnits(.PermeateFlowUnit) = ConvertComma(StrList(76))
                .AverageFluxUnit = GetFluxUnitOldDes(StrList(67))
                .AverageFlux.ValueInUnits(.AverageFluxUnit) = ConvertComma(StrList(74))

                .RecirculationFlow.ValueInUnits(.PermeateFlowUnit) = ConvertComma(StrList(96))

                .ChemicalType = StrList(64)
                .ChemicalPercentage = ConvertComma(StrList(65))
                ' The dosing unit code in entry 63 is converted first, so that the concentration
                ' in entry 62 is stored in that unit.
                .ChemicalPercentageUnit = GetDosingUnits(StrList(63))
                .ChemicalConcentrationPercentage.ValueInUnits(.ChemicalPercentageUnit) = ConvertComma(StrList(62))

                .FluxDeclinePercentage = ConvertComma(StrList(70))
                ' The old format has no flux decline unit, so every loaded pass gets 1.
                .FluxDeclineUnit = 1

                .SPIncrease = ConvertComma(StrList(71))
                .MembraneAge = ConvertComma(StrList(60))

                .MembraneAgeUnit = GetAgeUnitOldDes(StrList(61))
                ' The fouling factor is read only when the membrane age is 0 and the list has an
                ' entry 171; otherwise it keeps the value the new clsPass gave it.
                If .MembraneAge = 0 Then
                    If StrList.Length > 171 Then
                        .FoulingFactor = ConvertComma(StrList(171))
                    End If
                End If
                .PermeatePressureUnit = GetPressureUnitOldDes(StrList(90))
                .PermeatePressure.ValueInUnits(.PermeatePressureUnit) = ConvertComma(StrList(89))
                ' Example: entry 91 holding 1 gives "All stages", and any code outside 0 to 2
                ' gives "1st stage".
                .PermeatePressureOptions = GetPermeatePressureOptionsUnitOldDes(ConvertComma(StrList(91)))
                .BlendingFlowUnit = GetFlowUnitOldDes(StrList(93))
                .BlendingFlow.ValueInUnits(.BlendingFlowUnit) = ConvertComma(StrList(92))

                Dim ERDtype As Integer
                ' The code treats -1, the integer value of VB True, as ERD present; any other
                ' value sets ERD to None.
                ERDtype = ConvertComma(StrList(162))  '    'Series ERD check box(1-yes/0-no)

                If ERDtype = -1 Then                            'ERD is used(?)
                    Dim txtERDModel As String = StrList(163).Trim   'ERD Model(PROP or PWX)

                    ' The trimmed model text must match exactly, and any other text selects the
                    ' turbo ERD.
                    If txtERDModel = "Pressure/Work Exchanger" Then
                        Design.DesignOptions.ERD = ErdCalculationTypes.PressureWorkExchanger
                        With Design.ERDPressureWorkExchanger
                            .Leakage = ConvertComma(StrList(165))                'Leakage %
                            .VolumetricMixing = ConvertComma(StrList(164))       'item98 in .ini file
                            'ERD units depend on flow units

                            If (Pass.PermeateFlowUnit = "gpd" Or Pass.PermeateFlowUnit = "gpm" _
                                Or Pass.PermeateFlowUnit = "mgd" Or Pass.PermeateFlowUnit = "migd") Then
                                ' The PWX pressure unit follows the flow unit family: US flow
                                ' units give psi (code 0) and metric ones give bar (code 1).
                                ' Example: "m3/d" gives bar. The differential and boost values in
                                ' entries 166 and 167 are then stored in that unit.
                                .BoostPressureUnit = GetPressureUnitOldDes(0)
                                .HPDifferentialUnit = GetPressureUnitOldDes(0)
                            ElseIf (Pass.PermeateFlowUnit = "m3/h" Or Pass.PermeateFlowUnit = "m3/d" Or Pass.PermeateFlowUnit = "mld") Then
                                .BoostPressureUnit = GetPressureUnitOldDes(1)
                                .HPDifferentialUnit = GetPressureUnitOldDes(1)
                            End If

                            .HPDifferential.ValueInUnits(.HPDifferentialUnit) = ConvertComma(StrList(166))
                            .BoostPressure.ValueInUnits(.BoostPressureUnit) = ConvertComma(StrList(167))
                        End With

                    Else                                        'Else means using Turbo ERD
                        Design.DesignOptions.ERD = ErdCalculationTypes.Turbo
                        With Design.ERDTurbo
                            ' For a turbo ERD all three values share the unit code in entry 167.
                            ' Entries 164 to 166 carry the exhaust pressure, the turbo boost and
                            ' the pump boost, so these entries hold different quantities than for
                            ' the PWX model.
                            .TurbineExaustPressureUnit = GetPressureUnitOldDes(StrList(167))       'item97 in .ini file, Turbine Exaust Pressure Units
                            .TurbineExaustPressure.ValueInUnits(.TurbineExaustPressureUnit) = ConvertComma(StrList(164))            'item85 in .ini file, Turbine Exaust Pressure
                            .BoostProvidedByTurboUnit = GetPressureUnitOldDes(StrList(167))       'item97 in .ini file, Boost Provided by Turbo Units
                            .BoostProvidedByTurbo.ValueInUnits(.BoostProvidedByTurboUnit) = ConvertComma(StrList(165))               'item86 in .ini file, Boost Provided by Turbo
                            .BoostProvidedByPumpUnit = GetPressureUnitOldDes(StrList(167))       'item97 in .ini file, Boost Provided by Pump Units
                            .BoostProvidedByPump.ValueInUnits(.BoostProvidedByPumpUnit) = ConvertComma(StrList(166))                'item86 in .ini file, Boost Provided by Pump
                        End With
                    End If
                Else
                    Design.DesignOptions.ERD = ErdCalculationTypes.None
                End If

                Dim Stage As clsStage

                ' Only stage numbers 1 to 4 have entries. A stage above 4 would reuse the previous
                ' stage's tube and element counts with an empty element name.
                Dim StageCount As Integer = StrList(101)
                For Step2 As Integer = 1 To StageCount
                    Stage = New clsStage(m_ImsdData)
                    Dim Tube As clsTube
                    Dim ElementName As String = ""
                    Dim Membrane As clsMembrane
                    Dim Elt As ImsdDatabase.clsElements
                    With Stage
                        'can become confuted or not work multiplieble permeatepr units.
                        'order will be magled if something was destroyed on file side.
                        If Step2 = 1 Then
                            .PermeatePressureUnit = Pass.PermeatePressureUnit
                            .PermeatePressure.ValueInUnits(.PermeatePressureUnit) = ConvertComma(StrList(144))
                            ' Stage n reads its element name, elements per tube and tube count
                            ' from entries 102, 104 and 105, each shifted by 5 per stage: stage 2
                            ' uses 107, 109 and 110, and stage 4 uses 117, 119 and 120. The
                            ' permeate pressures come from entries 144 to 147.
                            SearchStageTubeCount = StrList(105)
                            SearchStageHybrid = StrList(104)
                            ' When entry 152 is True and the stage's element name equals the name
                            ' in entry 153, ignoring case and surrounding spaces, the element name
                            ' is cleared before the lookup below.
                            If StrList(152) = vbLf + "True" And StrList(102).Trim.ToUpper = StrList(153).Trim.ToUpper Then
                                ElementName = ""
                            Else
                                ElementName = StrList(102).Trim.ToUpper
                            End If
                        ElseIf Step2 = 2 Then
                            .PermeatePressureUnit = Pass.PermeatePressureUnit
                            .PermeatePressure.ValueInUnits(.PermeatePressureUnit) = ConvertComma(StrList(145))
                            ' Booster data for stage 2 is read only from files with at least 174
                            ' entries. Entry 173 names the stage of the first booster, with its
                            ' pressure in 174; a "1" in entry 174 instead points to the value in
                            ' 175. Each conversion sits in a Try, so a missing entry or an
                            ' unreadable number leaves the pressure unset.
                            If StrList.Length >= 174 Then


                                ' Booster units follow the same flow unit rule as the PWX ERD: US
                                ' flow units give psi and metric ones give bar.
                                If Pass.PermeateFlowUnit = "gpd" Or Pass.PermeateFlowUnit = "gpm" _
                                    Or Pass.PermeateFlowUnit = "mgd" Or Pass.PermeateFlowUnit = "migd" Then
                                    .BoosterPressurePumpUnit = GetPressureUnitOldDes(0)
                                ElseIf Pass.PermeateFlowUnit = "m3/h" Or Pass.PermeateFlowUnit = "m3/d" Or Pass.PermeateFlowUnit = "mld" Then
                                    .BoosterPressurePumpUnit = GetPressureUnitOldDes(1)
                                End If
                                If StrList(173).Trim = "1" Then
                                    Try
                                        .BoosterTurboPressure.ValueInUnits(.BoosterPressurePumpUnit) = ConvertComma(StrList(174))
                                    Catch ex As Exception

                                    End Try
                                Else
                                    If StrList.Length > 174 Then
                                        If StrList(174).Trim = "1" Then
                                            Try
                                                .BoosterTurboPressure.ValueInUnits(.BoosterPressurePumpUnit) = ConvertComma(StrList(175))
                                            Catch ex As Exception

                                            End Try
                                        End If
                                    End If
                                End If


                            End If

                            SearchStageTubeCount = StrList(110)
                            SearchStageHybrid = StrList(109)
                            If StrList(152) = vbLf + "True" And StrList(107).Trim.ToUpper = StrList(153).Trim.ToUpper Then
                                ElementName = ""
                            Else
                                ElementName = StrList(107).Trim.ToUpper
                            End If
                        ElseIf Step2 = 3 Then
                            .PermeatePressureUnit = Pass.PermeatePressureUnit
                            .PermeatePressure.ValueInUnits(.PermeatePressureUnit) = ConvertComma(StrList(146))

                            ' Stage 3 first takes its booster pressure from entry 94, in the
                            ' permeate pressure unit. If the file has at least 176 entries, the
                            ' unit is replaced by the flow-based one, and the value is replaced
                            ' only when entry 173 or 175 holds "2".
                            .BoosterPressurePumpUnit = Pass.PermeatePressureUnit
                            .BoosterTurboPressure.ValueInUnits(.BoosterPressurePumpUnit) = ConvertComma(StrList(94))

                            If StrList.Length >= 176 Then
                                If Pass.PermeateFlowUnit = "gpd" Or Pass.PermeateFlowUnit = "gpm" _
                                    Or Pass.PermeateFlowUnit = "mgd" Or Pass.PermeateFlowUnit = "migd" Then
                                    .BoosterPressurePumpUnit = GetPressureUnitOldDes(0)
                                ElseIf Pass.PermeateFlowUnit = "m3/h" Or Pass.PermeateFlowUnit = "m3/d" Or Pass.PermeateFlowUnit = "mld" Then
                                    .BoosterPressurePumpUnit = GetPressureUnitOldDes(1)
                                End If
                                ' A match in entry 173 takes its value from 174, and a match in
                                ' 175 takes its value from 176.
                                If StrList(173).Trim = "2" Then
                                    Try
                                        .BoosterTurboPressure.ValueInUnits(.BoosterPressurePumpUnit) = ConvertComma(StrList(174))
                                    Catch ex As Exception

                                    End Try
                                ElseIf StrList(175).Trim = "2" Then
                                    'BoosterTurbol2PressureUnits
                                    'BoosterTurbo2Pressure
                                    Try
                                        .BoosterTurboPressure.ValueInUnits(.BoosterPressurePumpUnit) = ConvertComma(StrList(176))
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                            SearchStageTubeCount = StrList(115)
                            SearchStageHybrid = StrList(114)
                            If StrList(152) = vbLf + "True" And StrList(112).Trim.ToUpper = StrList(153).Trim.ToUpper Then
                                ElementName = ""
                            Else
                                ElementName = StrList(112).Trim.ToUpper
                            End If
                        ElseIf Step2 = 4 Then
                            .PermeatePressureUnit = Pass.PermeatePressureUnit
                            .PermeatePressure.ValueInUnits(.PermeatePressureUnit) = ConvertComma(StrList(147))

                            If StrList.Length >= 176 Then
                                If Pass.PermeateFlowUnit = "gpd" Or Pass.PermeateFlowUnit = "gpm" _
                                    Or Pass.PermeateFlowUnit = "mgd" Or Pass.PermeateFlowUnit = "migd" Then
                                    .BoosterPressurePumpUnit = GetPressureUnitOldDes(0)
                                ElseIf Pass.PermeateFlowUnit = "m3/h" Or Pass.PermeateFlowUnit = "m3/d" Or Pass.PermeateFlowUnit = "mld" Then
                                    .BoosterPressurePumpUnit = GetPressureUnitOldDes(1)
                                End If

                                ' Stage 4 looks for "3" in entries 173, 175 and 177 and takes the
                                ' value from the entry after the match: 174, 176 or 178.
                                If StrList(173).Trim = "3" Then
                                    Try
                                        .BoosterTurboPressure.ValueInUnits(.BoosterPressurePumpUnit) = ConvertComma(StrList(174))
                                    Catch ex As Exception

                                    End Try
                                ElseIf StrList(175).Trim = "3" Then
                                    'BoosterTurbol2PressureUnits
                                    'BoosterTurbo2Pressure
                                    Try
                                        .BoosterTurboPressure.ValueInUnits(.BoosterPressurePumpUnit) = ConvertComma(StrList(176))
                                    Catch ex As Exception

                                    End Try
                                Else
                                    If StrList.Length >= 178 Then
                                        If StrList(177).Trim = "3" Then
                                            Try
                                                .BoosterTurboPressure.ValueInUnits(.BoosterPressurePumpUnit) = ConvertComma(StrList(178))
                                            Catch ex As Exception

                                            End Try
                                        End If
                                    End If

                                End If
                            End If
                            SearchStageTubeCount = StrList(120)
                            SearchStageHybrid = StrList(119)
                            If StrList(152) = vbLf + "True" And StrList(117).Trim.ToUpper = StrList(153).Trim.ToUpper Then
                                ElementName = ""
                            Else
                                ElementName = StrList(117).Trim.ToUpper
                            End If
                        End If

                        ' Every tube of a stage gets the same number of membranes, all of the same
                        ' element. Example: a tube count of 3 and an element count of 6 build 3
                        ' tubes of 6 membranes each. A membrane whose element name is not found
                        ' keeps its constructor defaults.
                        For Step3 As Integer = 1 To SearchStageTubeCount
                            Tube = New clsTube
                            With Tube
                                For Step4 As Integer = 1 To SearchStageHybrid
                                    Membrane = New clsMembrane(m_ImsdData, 1)
                                    Elt = m_ImsdData.ElementList.ElementDataByName(ElementName)
                                    If Not Elt Is Nothing Then
                                        With Membrane
                                            ' ElementName is set from the element's code, not from
                                            ' the name that was searched.
                                            .ElementName = Elt.code
                                            .ElementId = Elt.id
                                        End With
                                    End If
                                    .MembraneList.Add(Membrane)
                                Next
                            End With
                            .TubesList.Add(Tube)
                        Next

                    End With
                    .StagesList.Add(Stage)
                Next

            End With
            .Passes.Add(Pass)

            ' Only a PassCount of exactly 2 builds the second pass. Entry 100, converted to a
            ' number, turns the inter-pass pump on when it is nonzero.
            If .PassCount = 2 Then
                If CDbl(StrList(100)) = 0 Then
                    .InterPassPump = False
                Else
                    .InterPassPump = True
                End If

                ' Entry 160 is converted to Boolean like the other option entries.
                .DesignOptions.SplitPartial = StrList(160)

                Dim Stage As clsStage
                Dim StageDetails As clsTube
                Dim StageCount As Integer
                ' The second pass shares the chemical, age, unit and permeate pressure entries
                ' with the first pass. It has its own pH (161), recovery (79), flows (80, 82, 83),
                ' flux (81), recirculation (169), flux decline (77) and SP increase (78).
                AveragePass = New clsPass
                With AveragePass
                    .PH = ConvertComma(StrList(161))
                    .PermeateRecoveryPercentage = ConvertComma(StrList(79))

                    .PermeateFlowUnit = GetFlowUnitOldDes(StrList(66))
                    .PermeateFlow.ValueInUnits(.PermeateFlowUnit) = ConvertComma(StrList(80))
                    .FeedFlow.ValueInUnits(.PermeateFlowUnit) = ConvertComma(StrList(82))
                    .RejectFlow.ValueInUnits(.PermeateFlowUnit) = ConvertComma(StrList(83))
                    .AverageFluxUnit = GetFluxUnitOldDes(StrList(67))
                    .AverageFlux.ValueInUnits(.AverageFluxUnit) = ConvertComma(StrList(81))
                    .RecirculationFlow.ValueInUnits(.PermeateFlowUnit) = ConvertComma(StrList(169))

                    .ChemicalType = StrList(64)
                    .ChemicalPercentage = ConvertComma(StrList(65))
                    .ChemicalPercentageUnit = GetDosingUnits(StrList(63))
                    .ChemicalConcentrationPercentage.ValueInUnits(.ChemicalPercentageUnit) = ConvertComma(StrList(62))

                    .FluxDeclinePercentage = ConvertComma(StrList(77))
                    .FluxDeclineUnit = 1
                    .SPIncrease = ConvertComma(StrList(78))
                    .MembraneAge = ConvertComma(StrList(60))
                    .MembraneAgeUnit = GetAgeUnitOldDes(StrList(61))

                    ' Same rule as for the first pass, using entry 172.
                    If .MembraneAge = 0 Then
                        If StrList.Length > 172 Then
                            .FoulingFactor = ConvertComma(StrList(172))
                        End If
                    End If

                    .PermeatePressureUnit = GetPressureUnitOldDes(StrList(90))
                    .PermeatePressure.ValueInUnits(.PermeatePressureUnit) = ConvertComma(StrList(89))
                    .PermeatePressureOptions = GetPermeatePressureOptionsUnitOldDes(StrList(91))

                End With

                Stage = Nothing
                StageDetails = Nothing
                Dim Step2 As Integer

                Dim Membrane As clsMembrane
                Dim Elt As ImsdDatabase.clsElements
                Dim ElementName As String
                Dim AverageTubeCount As Integer
                Dim AverageHybridCount As Integer
                ' Second-pass stages follow the same layout from entry 123: stage n reads its
                ' name, element count and tube count at 123, 125 and 126 plus 5 per stage.
                ' Permeate pressures come from entries 148 to 151, and no booster pressure is read
                ' for these stages.
                StageCount = StrList(122)
                For Step2 = 1 To StageCount
                    Stage = New clsStage(m_ImsdData)
                    With Stage

                        'can become confuted or not work multiplieble permeatepr units.
                        'order will be magled if something was destroyed on file side.
                        If Step2 = 1 Then
                            .PermeatePressureUnit = AveragePass.PermeatePressureUnit
                            .PermeatePressure.ValueInUnits(.PermeatePressureUnit) = ConvertComma(StrList(148))
                            AverageTubeCount = StrList(126)
                            AverageHybridCount = StrList(125)
                            If StrList(152) = vbLf + "True" And StrList(123).Trim.ToUpper = StrList(153).Trim.ToUpper Then
                                ElementName = ""
                            Else
                                ElementName = StrList(123).Trim.ToUpper
                            End If
                        ElseIf Step2 = 2 Then
                            .PermeatePressureUnit = AveragePass.PermeatePressureUnit
                            .PermeatePressure.ValueInUnits(.PermeatePressureUnit) = ConvertComma(StrList(149))
                            AverageTubeCount = StrList(131)
                            AverageHybridCount = StrList(130)
                            If StrList(152) = vbLf + "True" And StrList(128).Trim.ToUpper = StrList(153).Trim.ToUpper Then
                                ElementName = ""
                            Else
                                ElementName = StrList(128).Trim.ToUpper
                            End If
                        ElseIf Step2 = 3 Then
                            .PermeatePressureUnit = AveragePass.PermeatePressureUnit
                            .PermeatePressure.ValueInUnits(.PermeatePressureUnit) = ConvertComma(StrList(150))
                            AverageTubeCount = StrList(136)
                            AverageHybridCount = StrList(135)
                            If StrList(152) = vbLf + "True" And StrList(133).Trim.ToUpper = StrList(153).Trim.ToUpper Then
                                ElementName = ""
                            Else
                                ElementName = StrList(133).Trim.ToUpper
                            End If
                        ElseIf Step2 = 4 Then
                            .PermeatePressureUnit = AveragePass.PermeatePressureUnit
                            .PermeatePressure.ValueInUnits(.PermeatePressureUnit) = ConvertComma(StrList(151))
                            AverageTubeCount = StrList(141)
                            AverageHybridCount = StrList(140)
                            If StrList(152) = vbLf + "True" And StrList(138).Trim.ToUpper = StrList(153).Trim.ToUpper Then
                                ElementName = ""
                            Else
                                ElementName = StrList(138).Trim.ToUpper
                            End If
                        End If

                        For Step3 As Integer = 1 To AverageTubeCount
                            StageDetails = New clsTube
                            With StageDetails

                                For Step4 As Integer = 1 To AverageHybridCount
                                    Membrane = New clsMembrane(m_ImsdData, 1)
                                    Elt = m_ImsdData.ElementList.ElementDataByName(ElementName)
                                    If Not Elt Is Nothing Then
                                        With Membrane
                                            .ElementName = Elt.code
                                            .ElementId = Elt.id
                                        End With
                                    End If

                                    .MembraneList.Add(Membrane)
                                Next
                            End With

                            .TubesList.Add(StageDetails)
                        Next
                    End With
                    AveragePass.StagesList.Add(Stage)
                Next

                ' The second pass is added after the first, so Passes ends with one or two new
                ' items depending on PassCount.
                .Passes.Add(AveragePass)
            End If

        End With

        ' The old format holds a single analysis, so the count is fixed at 1 and that analysis
        ' becomes the current one.
        Dim AnalysisFilelistCount As Integer = 1

        'Read Analysis data
        CurrentAnalysisFileNo = 1

        For Step1 As Integer = 1 To AnalysisFilelistCount
            Try
                ' The Try discards any failure to add the analysis, and the method still returns
                ' True.
                Me.AnalysisFileList.Add(anf)
            Catch ex As Exception

            End Try
        Next

        Return (True)
    End Function

    ''' <summary>
    ''' Method used to load a design from a file depends on extension
    ''' </summary>
    ''' <param name="Filename">File Name</param>
    ''' <remarks></remarks>
    Public Function LoadFile(ByVal Filename As String) As Boolean
        Try
            ' The extension, compared case-insensitively, selects the reader: ".desx" for the
            ' binary format and ".des" for the text format. For any other name no file is opened
            ' and the function returns False, its default value.
            If Filename.ToLower.EndsWith(".desx") Then
                ' The file is opened read-only, and FileShare.ReadWrite lets other readers and
                ' writers open the file while it is being loaded.
                fs = New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                LoadFile = ReadDesign()
            ElseIf Filename.ToLower.EndsWith(".des") Then
                fs = New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                ' Exceptions from the text reader are not caught inside it, so they reach the
                ' caller of LoadFile after Finally closes the stream.
                LoadFile = ReadDesignOldFormat()
            End If
        Finally
            ' Closes whatever stream fs holds, including one left from an earlier call when the
            ' extension did not match; closing an already closed FileStream has no effect.
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Function

#Region "Constructor"

    ''' <summary>
    ''' Creates new instance of the class and initializes 
    ''' private objects
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByRef ImsdData As clsDatabase)
        ' The database reference is only stored; ByRef does not lead to any reassignment here.
        m_ImsdData = ImsdData

        ' ReadDesign and ReadDesignOldFormat add into this fresh Design and empty analysis list,
        ' so loading twice into one instance appends a second set. PlantDataFile starts as
        ' Nothing, which WriteDesign handles by writing False for the plant data flag.
        Design = New clsDesign
        AnalysisFileList = New List(Of clsAnalysisFile)
        IsPlantData = False
    End Sub


#End Region

#Region "Methods used to convert properties values"

    ''' <summary>
    ''' Method used to convert Pressure value in version 2008 experessed as Integer
    ''' to a String letter abbreviation i.e. for 1 -> psi. 
    ''' 0-psi;1-bar;2-mpa
    ''' </summary>
    ''' <param name="PressureUnitNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function GetPressureUnitOldDes(ByVal PressureUnitNo As Integer) As String
        ' Callers pass text entries that VB converts to Integer, so text that is not a number
        ' raises an exception. Any code outside 0 to 2 gives psi.
        Select Case PressureUnitNo
            Case Is = 0
                GetPressureUnitOldDes = "psi"
            Case Is = 1
                GetPressureUnitOldDes = "bar"
            Case Is = 2
                GetPressureUnitOldDes = "mpa"
            Case Else
                GetPressureUnitOldDes = "psi"
        End Select
    End Function

    ''' <summary>
    ''' Method used to convert Permeate Pressure Option value in version 2008 
    ''' to a String letter. 
    ''' 0 - first stage; 1 - All stages; 2 - Variable
    ''' </summary>
    ''' <param name="PressureOptionsNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function GetPermeatePressureOptionsUnitOldDes(ByVal PressureOptionsNo As Integer) As String
        ' Called with both a converted number and a raw text entry. Codes outside 0 to 2 fall back
        ' to "1st stage".
        Select Case PressureOptionsNo
            'permeat pressure 1st stage(1/0)
            Case Is = 0
                GetPermeatePressureOptionsUnitOldDes = "1st stage"
            Case Is = 1
                GetPermeatePressureOptionsUnitOldDes = "All stages"
            Case Is = 2
                GetPermeatePressureOptionsUnitOldDes = "Variable"
            Case Else
                GetPermeatePressureOptionsUnitOldDes = "1st stage"
        End Select
    End Function

    ''' <summary>
    ''' Method used to convert Age Unit value in version 2008 
    ''' to a String string abbreviation i.e. for 1 -> 'days'. 
    ''' 0-years;1-days
    ''' </summary>
    ''' <param name="AgeUnitTypeNo"></param>
    ''' <returns>Age Unit String value</returns>
    ''' <remarks></remarks>
    Function GetAgeUnitOldDes(ByVal AgeUnitTypeNo As Integer) As String
        ' Any code other than 1 gives years.
        Select Case AgeUnitTypeNo
            Case Is = 0
                GetAgeUnitOldDes = "years"
            Case Is = 1
                GetAgeUnitOldDes = "days"
            Case Else
                GetAgeUnitOldDes = "years"
        End Select
    End Function

    ''' <summary>
    ''' Method used to convert Flux Unit value in version 2008 
    ''' to a String string abbreviation i.e. for 1 -> 'lmh'. 
    ''' 0-gfd;1-lmh
    ''' </summary>
    ''' <param name="FluxUnitTypeNo"></param>
    ''' <returns>Flux Unit String value</returns>
    ''' <remarks></remarks>
    Function GetFluxUnitOldDes(ByVal FluxUnitTypeNo As Integer) As String
        ' Unlike the other converters, an unknown code gives the metric unit lmh rather than the
        ' code-0 unit.
        Select Case FluxUnitTypeNo
            Case Is = 0
                GetFluxUnitOldDes = "gfd"
            Case Is = 1
                GetFluxUnitOldDes = "lmh"
            Case Else
                GetFluxUnitOldDes = "lmh"
        End Select
    End Function

    ''' <summary>
    ''' Method used to convert Flow Unit value in version 2008 
    ''' to a String string abbreviation i.e. for 1 -> 'gpd'. 
    ''' 0-gpm;1-gpd;2-m3/h;3-m3/d
    ''' </summary>
    ''' <param name="FlowUnitTypeNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function GetFlowUnitOldDes(ByVal FlowUnitTypeNo As Integer) As String
        ' Only these four units can come from the old format, so the mgd, migd and mld checks in
        ' ReadDesignOldFormat never match a loaded value. Unknown codes give gpd.
        Select Case FlowUnitTypeNo
            Case Is = 0
                GetFlowUnitOldDes = "gpm"
            Case Is = 1
                GetFlowUnitOldDes = "gpd"
            Case Is = 2
                GetFlowUnitOldDes = "m3/h"
            Case Is = 3
                GetFlowUnitOldDes = "m3/d"
            Case Else
                GetFlowUnitOldDes = "gpd"
        End Select
    End Function

    ''' <summary>
    ''' Method used to convert Dosing Unit value in version 2008 
    ''' to a String string abbreviation i.e. for 1 -> 'lb/hr'. 
    ''' 0-ppm;1-lb/hr;2-kg/hr
    ''' </summary>
    ''' <param name="DosingUnitTypeNo"></param>
    ''' <returns>Dosing Unit String value</returns>
    ''' <remarks></remarks>
    Function GetDosingUnits(ByVal DosingUnitTypeNo As Integer) As String
        ' Any code outside 0 to 2 gives ppm.
        Select Case DosingUnitTypeNo
            Case Is = 0
                GetDosingUnits = "ppm"
            Case Is = 1
                GetDosingUnits = "lb/hr"
            Case Is = 2
                GetDosingUnits = "kg/hr"
            Case Else
                GetDosingUnits = "ppm"
        End Select
    End Function

#End Region

End Class
