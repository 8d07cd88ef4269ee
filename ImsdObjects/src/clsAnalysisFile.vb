' Holds the settings and inputs of one water analysis and saves them to, or loads them from, a
' versioned binary file. clsAnalysisFile owns one clsAnalysis, whose Inputs segment is built from
' the database object given to the constructor. SaveFile writes a version number and then every
' field in a fixed order, and LoadFile reads them back in that same order, skipping fields that a
' lower-version file lacks. ReadAnalysisOldFormat fills the same analysis from an array of text
' fields picked by fixed positions. The file has no field tags, so WriteAnalysis and ReadAnalysis
' must keep exactly matching order and types.
Option Explicit On

Imports ImsdDatabase
Imports System.IO

Public Class clsAnalysisOptions

    Public Property CustomIons As Boolean
    Public Property PlantData As Boolean
    Public Property MultipleAnalysis As Boolean

    ''' <summary>
    ''' Copies the three flags by value into this instance; src is not reassigned despite being
    ''' ByRef.
    ''' </summary>
    Public Sub CopyData(ByRef src As clsAnalysisOptions)
        CustomIons = src.CustomIons
        PlantData = src.PlantData
        MultipleAnalysis = src.MultipleAnalysis
    End Sub

End Class

''' <summary>
''' Groups the project description, custom ion names, display-unit choices and the Inputs segment
''' that WriteAnalysis and ReadAnalysis serialize.
''' </summary>
Public Class clsAnalysis

    Public Property AnalysisOptions As New clsAnalysisOptions

    Public Property ProjectName As String = ""
    Public Property CreatedBy As String = ""
    Public Property CreatedOn As String = ""
    Public Property WaterType As String = ""
    Public Property WaterTypeIndex As Integer = 0
    Public Property CustomCation1 As String = ""
    Public Property CustomCation2 As String = ""
    Public Property CustomCation3 As String = ""
    Public Property CustomAnion1 As String = ""
    Public Property CustomAnion2 As String = ""

    Public Property bAlkalinityEnableDisable As Boolean = False
    ''' <summary>
    ''' Created only in the constructor; CopyData fills this object in place rather than replacing
    ''' it.
    ''' </summary>
    Public Inputs As clsSegment

    Public Property TemperatureUnit As String = "°C" 'Celsius or Fahrenheit
    Public Property SaturationIndexUnit As String = "Langelier" 'Langelier or Stiff/Davis
    Public Property OsmoticPressureUnit As String = "psi" 'psi, Pa or bar
    Public Property CationTotalUnit As String = "meq/l" '"mg/l" or %
    Public Property AnionTotalUnit As String = "meq/l" '"mg/l" or %
    Public Property bIsBackcalculationTDS As Boolean = False
    Public Property bIsBackcalculationEcond As Boolean = False

    Public Property PrimaryField_HAC As Integer = 1

    Public Sub New(ByRef ImsdData As clsDatabase)
        Inputs = New clsSegment(ImsdData)
    End Sub

    ''' <summary>
    ''' Copies field by field, and delegates to the nested CopyData methods, so this instance keeps
    ''' its own AnalysisOptions and Inputs objects and only their contents change.
    ''' </summary>
    Public Sub CopyData(ByRef src As clsAnalysis)

        AnalysisOptions.CopyData(src.AnalysisOptions)

        ProjectName = src.ProjectName
        CreatedBy = src.CreatedBy
        CreatedOn = src.CreatedOn
        WaterType = src.WaterType
        WaterTypeIndex = src.WaterTypeIndex
        CustomCation1 = src.CustomCation1
        CustomCation2 = src.CustomCation2
        CustomCation3 = src.CustomCation3
        CustomAnion1 = src.CustomAnion1
        CustomAnion2 = src.CustomAnion2
        TemperatureUnit = src.TemperatureUnit
        SaturationIndexUnit = src.SaturationIndexUnit
        OsmoticPressureUnit = src.OsmoticPressureUnit
        bAlkalinityEnableDisable = src.bAlkalinityEnableDisable
        PrimaryField_HAC = src.PrimaryField_HAC
        CationTotalUnit = src.CationTotalUnit
        AnionTotalUnit = src.AnionTotalUnit
        bIsBackcalculationTDS = src.bIsBackcalculationTDS
        bIsBackcalculationEcond = src.bIsBackcalculationEcond
        Inputs.CopyData(src.Inputs)
    End Sub
End Class

Public Class clsAnalysisFile


    ''' <summary>
    ''' Written as the file header; a new field belongs at the end of WriteAnalysis, with this
    ''' number raised and a matching Version check added in ReadAnalysis.
    ''' </summary>
    Private m_CurrentVersion As Integer = 7
    ''' <summary>
    ''' Set only by ReadAnalysis to the header of the file last loaded; saving does not change it.
    ''' </summary>
    Public Property Version As Integer
    Public Property Analysis As clsAnalysis
    Public Property ErrorMessage As String
    ''' <summary>
    ''' Save data to the new file.
    ''' </summary>
    ''' <param name="Filename">The name of the new file.</param>
    ''' <returns>True if the file is saved. False otherwise.</returns>
    ''' <remarks></remarks>
    '''
    Public Function SaveFile(ByVal Filename As String) As Boolean
        ' FileMode.Create overwrites an existing file; the Finally closes the stream even if
        ' writing throws, and the exception then reaches the caller, so False is never returned.
        fs = New FileStream(Filename, FileMode.Create, FileAccess.ReadWrite, FileShare.ReadWrite)
        Try
            WriteAnalysis(fs)
        Finally
            fs.Close()
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Shared by SaveFile and LoadFile, each of which assigns it and closes it before returning.
    ''' </summary>
    Private fs As FileStream
    ''' <summary>
    ''' Write analysis to the file.
    ''' </summary>
    ''' <returns>Boolean TRUE if success; FALSE otherwise.</returns>
    ''' <remarks></remarks>
    '''
    Public Function WriteAnalysis(ByRef curFS As FileStream)
        ' Strings go out length-prefixed, so ReadString can recover each one without a delimiter.
        Dim bw As New BinaryWriter(curFS)
        bw.Write(m_CurrentVersion)

        With Analysis
            ' This flag order differs from the declaration order; ReadAnalysis reads the same
            ' order, so neither side can be reordered alone.
            bw.Write(.AnalysisOptions.CustomIons)
            bw.Write(.AnalysisOptions.MultipleAnalysis)
            bw.Write(.AnalysisOptions.PlantData)
            bw.Write(.ProjectName)
            bw.Write(.CreatedBy)
            bw.Write(.CreatedOn)
            bw.Write(.WaterType)
            bw.Write(.CustomCation1)
            bw.Write(.CustomCation2)
            bw.Write(.CustomCation3)
            bw.Write(.CustomAnion1)
            bw.Write(.CustomAnion2)
            With .Inputs
                ' Values are stored in fixed units (gallons per day, psi, Celsius), so the file
                ' does not depend on the chosen display units; each is read back with ReadSingle
                ' and must therefore be written as a 4-byte Single.
                bw.Write(.Co2)
                bw.Write(.Flow.Value(FlowUnits.GallonsPerDay))
                bw.Write(.PH)
                bw.Write(.Pressure(PressureUnits.PSI))
                bw.Write(.Temperature.Celsius())
                bw.Write(.Alkalinity)
                ' Always 51 ion slots, indices 0 to 50, with no count stored, so the reader must
                ' use the same range.
                For i As Integer = 0 To 50
                    bw.Write(.Ion(i))
                Next i
            End With
            bw.Write(.TemperatureUnit)
            bw.Write(.SaturationIndexUnit)
            bw.Write(.OsmoticPressureUnit)
            ' The enum is stored as its Int32 value and cast back to WaterTypes on load.
            bw.Write(CInt(.Inputs.WaterType))
            bw.Write(.PrimaryField_HAC)
            bw.Write(.CationTotalUnit)
            bw.Write(.AnionTotalUnit)
            ' These last four fields were added with versions 6 and 7 and are read only when the
            ' file's version allows.
            bw.Write(.WaterTypeIndex)
            bw.Write(.bIsBackcalculationTDS)
            bw.Write(.bIsBackcalculationEcond)
        End With

        Return True
    End Function

    ''' <summary>
    ''' Reads the analysis from the file stream.
    ''' </summary>
    ''' <param name="curFS">The file stream.</param>
    ''' <remarks></remarks>
    Public Function ReadAnalysis(ByRef curFS As FileStream)
        ' Reads the Int32 header first; every later read depends on it to know which optional
        ' fields exist.
        Dim br As New BinaryReader(curFS)
        Version = br.ReadInt32()
        With Analysis
            ' A version 1 file has no option flags, so the three options keep whatever values the
            ' Analysis already held.
            If Version >= 2 Then
                .AnalysisOptions.CustomIons = br.ReadBoolean()
                .AnalysisOptions.MultipleAnalysis = br.ReadBoolean()
                .AnalysisOptions.PlantData = br.ReadBoolean()
            End If
            .ProjectName = br.ReadString()
            .CreatedBy = br.ReadString()
            .CreatedOn = br.ReadString()
            .WaterType = br.ReadString()
            .CustomCation1 = br.ReadString()
            .CustomCation2 = br.ReadString()
            .CustomCation3 = br.ReadString()
            .CustomAnion1 = br.ReadString()
            .CustomAnion2 = br.ReadString()
            With .Inputs
                .Co2 = br.ReadSingle
                .Flow.Value(FlowUnits.GallonsPerDay) = br.ReadSingle()
                .PH = br.ReadSingle()
                .Pressure(PressureUnits.PSI) = br.ReadSingle()
                .Temperature.Celsius() = br.ReadSingle()
                .Alkalinity = br.ReadSingle()
                For i As Integer = 0 To 50
                    .Ion(i) = br.ReadSingle()
                Next i
            End With
            .TemperatureUnit = br.ReadString()
            .SaturationIndexUnit = br.ReadString()
            .OsmoticPressureUnit = br.ReadString()
            ' Same test as Version >= 2; older files leave Inputs.WaterType unchanged.
            If Version > 1 Then
                .Inputs.WaterType = CType(br.ReadInt32(), WaterTypes)
            End If
            ' For example, a version 5 file reads HAC and both total units but leaves
            ' WaterTypeIndex and the two back-calculation flags at their current values, the
            ' defaults on a new object.
            If Version >= 4 Then
                .PrimaryField_HAC = br.ReadInt32()
            End If
            If Version >= 5 Then
                .CationTotalUnit = br.ReadString()
                .AnionTotalUnit = br.ReadString()
            End If
            If Version >= 6 Then
                .WaterTypeIndex = br.ReadInt32()
            End If
            If Version >= 7 Then
                .bIsBackcalculationTDS = br.ReadBoolean()
                .bIsBackcalculationEcond = br.ReadBoolean()
            End If
        End With

        ' Always returns True; a short or damaged file ends with an exception from the reader
        ' instead.
        Return True
    End Function

    ''' <summary>
    ''' Starts the process of loading a file by opening the file stream. Sends the file stream to ReadAnalysis.
    ''' </summary>
    ''' <param name="Filename">The name of the file to open for reading.</param>
    ''' <remarks></remarks>
    Public Function LoadFile(ByVal Filename As String) As Boolean
        ' A missing file makes this constructor throw before the Try, so there is then nothing to
        ' close.
        fs = New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Try
            ReadAnalysis(fs)
        Finally
            fs.Close()
        End Try
        Return True
    End Function

    Public Sub New(ByRef ImsdData As clsDatabase)
        Analysis = New clsAnalysis(ImsdData)
    End Sub


    ''' <summary>
    ''' Reads a split line of the older text format by fixed positions, for example name at 1,
    ''' temperature at 4 with its unit flag at 5, and pH at 9.
    ''' </summary>
    Public Sub ReadAnalysisOldFormat(ByRef arrData As String())
        With Analysis
            .ProjectName = arrData(1)
            .CreatedBy = arrData(55).TrimEnd()
            ' A flag of 0 means the reading is in Celsius; any other value sets Fahrenheit and
            ' stores the reading through the Fahrenheit setter.
            If arrData(5) = 0 Then
                .TemperatureUnit = "°C"
                .Inputs.Temperature.Celsius = ConvertComma(arrData(4))
            Else
                .TemperatureUnit = "°F"
                .Inputs.Temperature.Farenheit = ConvertComma(arrData(4))
            End If
            .CreatedOn = arrData(56)
            .Inputs.PH = ConvertComma(arrData(9))
            ' The old numeric code at position 84 is turned into a water-type name rather than
            ' stored as WaterTypeIndex.
            .WaterType = GetWaterTypeOldDes(arrData(84))

            With .Inputs
                ' One Try covers all ions: if one conversion fails, the ions already set stay and
                ' the rest are skipped without any error being reported.
                Try
                    ' Each ion takes its value from one column and a CaCO3 flag from the column
                    ' just before it, for example sodium value at 13 and flag at 12, and the ion
                    ' goes into slot 0.
                    SetPpmCaCo3Value(ConvertComma(arrData(13)), 0, ConvertComma(arrData(12))) 'Sodium Column
                    SetPpmCaCo3Value(ConvertComma(arrData(16)), 1, ConvertComma(arrData(15))) 'Potassium Column
                    SetPpmCaCo3Value(ConvertComma(arrData(19)), 2, ConvertComma(arrData(18))) 'Magnesium Column
                    SetPpmCaCo3Value(ConvertComma(arrData(22)), 3, ConvertComma(arrData(21))) 'Calcium Column
                    SetPpmCaCo3Value(ConvertComma(arrData(25)), 4, ConvertComma(arrData(24))) 'Strontium Column
                    SetPpmCaCo3Value(ConvertComma(arrData(28)), 5, ConvertComma(arrData(27))) 'Barium Column
                    SetPpmCaCo3Value(ConvertComma(arrData(31)), 6, ConvertComma(arrData(30))) 'Ammonia Column
                    SetPpmCaCo3Value(ConvertComma(arrData(37)), 31, ConvertComma(arrData(36))) 'Chloride Column
                    SetPpmCaCo3Value(ConvertComma(arrData(40)), 32, ConvertComma(arrData(39))) 'SO4 Column
                    SetPpmCaCo3Value(ConvertComma(arrData(43)), 33, ConvertComma(arrData(42))) 'F Column
                    SetPpmCaCo3Value(ConvertComma(arrData(46)), 34, ConvertComma(arrData(45))) 'Nitrate Column
                    SetPpmCaCo3Value(ConvertComma(arrData(49)), 35, ConvertComma(arrData(48))) 'Bro Column
                    SetPpmCaCo3Value(ConvertComma(arrData(52)), 49, ConvertComma(arrData(51))) 'Bicarbonate Column
                    SetPpmCaCo3Value(ConvertComma(arrData(158)), 50, ConvertComma(arrData(157))) 'User Added Anion Column
                Catch ex As Exception
                End Try
            End With
        End With
    End Sub

    ''' <summary>
    ''' A flag of 1 stores the value through IonCaCO3 at the given slot; any other flag stores it as
    ''' a plain Ion value.
    ''' </summary>
    Private Sub SetPpmCaCo3Value(ByVal IonValue As Single, ByVal ionNo As Integer, ByVal isPpmCaco3 As Integer)
        With Analysis
            With .Inputs
                If isPpmCaco3 = 1 Then 'Means this is in CACO3 form
                    .IonCaCO3(ionNo) = IonValue
                Else
                    .Ion(ionNo) = IonValue
                End If
            End With
        End With
    End Sub

    ''' <summary>
    ''' Maps old codes 0 to 5 to names; any other code falls back to the same name as code 0.
    ''' </summary>
    Public Function GetWaterTypeOldDes(ByVal WaterTypeNo As Integer) As String
        Select Case WaterTypeNo
            Case 0
                Return "Brackish Well Non-Fouling"
            Case 1
                Return "Brackish Surface MF/UF"
            Case 2
                Return "RO Permeate"
            Case 3
                Return "Sea Surface MF/UF"
            Case 4
                Return "Sea Well Conventional"
            Case 5
                Return "Waste MF/UF"
            Case Else
                Return "Brackish Well Non-Fouling"
        End Select
    End Function

End Class
