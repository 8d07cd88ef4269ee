Imports System.IO

''' <summary>
''' The program's read-only data: membrane elements, ions and the unit lists. Elements and ions are
''' read from the data folder (Data beside the program unless another is given) through
''' clsROElements and clsIonsFileList; custom elements are kept in CustomElement.dat there.
''' </summary>
Public Class clsDatabase
    Public Const IONS_FILE As String = "Ions.dat"
    Public Const ELEMENTS_FILE As String = "Elements.dat"
    Public Const CUSTOM_ELEMENTS_FILE As String = "CustomElement.dat"

    Private m_DataFolder As String
    Private m_Ions As New clsIonsFileList
    ''' <summary>
    ''' Every element read, standard and custom. m_ElementList is this list or, after a Filter
    ''' call, the part of it the user's level and language may use.
    ''' </summary>
    Private m_AllElements As New clsROElements
    Private m_ElementList As clsROElements

    Public ReadOnly Property FlowUnitsList As New clsUnitsList(New clsUnits("gpm", ImsdUnitTypes.American), New clsUnits("gpd", ImsdUnitTypes.American),
                                                          New clsUnits("mgd", ImsdUnitTypes.American), New clsUnits("migd", ImsdUnitTypes.American),
                                                          New clsUnits("m3/h", ImsdUnitTypes.Metric), New clsUnits("m3/d", ImsdUnitTypes.Metric),
                                                          New clsUnits("mld", ImsdUnitTypes.Metric))
    Public ReadOnly Property TempUnitsList As New clsUnitsList(New clsUnits("°F", ImsdUnitTypes.American), New clsUnits("°C", ImsdUnitTypes.Metric))
    Public ReadOnly Property FluxUnitsList As New clsUnitsList(New clsUnits("gfd", ImsdUnitTypes.American), New clsUnits("lmh", ImsdUnitTypes.Metric))
    Public ReadOnly Property PressureUnitsList As New clsUnitsList(New clsUnits("psi", ImsdUnitTypes.American), New clsUnits("bar", ImsdUnitTypes.Metric))

    ''' <summary>
    ''' Throws FileNotFoundException, naming the file, when the ion or element file is missing.
    ''' </summary>
    Public Sub New(Optional ByVal DataFolder As String = "")
        If DataFolder = "" Then DataFolder = Path.Combine(Application.StartupPath, "Data")
        m_DataFolder = DataFolder
        If Not m_Ions.Load(Path.Combine(DataFolder, IONS_FILE)) Then
            Throw New FileNotFoundException("Data file not found: " & Path.Combine(DataFolder, IONS_FILE), Path.Combine(DataFolder, IONS_FILE))
        End If
        If Not m_AllElements.Load(Path.Combine(DataFolder, ELEMENTS_FILE), False) Then
            Throw New FileNotFoundException("Data file not found: " & Path.Combine(DataFolder, ELEMENTS_FILE), Path.Combine(DataFolder, ELEMENTS_FILE))
        End If
        ' Custom elements are optional; Load appends them to the standard ones.
        m_AllElements.Load(Path.Combine(DataFolder, CUSTOM_ELEMENTS_FILE), False)
        m_ElementList = m_AllElements
    End Sub

    Public ReadOnly Property ElementList As clsROElements
        Get
            Return m_ElementList
        End Get
    End Property

    ''' <summary>
    ''' Column of ion record Ion (0 to 50, the modConstantsIon indices): 3 valence (negative for
    ''' anions), 4 molecular weight, 5 equivalent weight, 6 osmotic factor, 7 to 15 salt passage
    ''' relative to NaCl by element salt_trans (column salt_trans + 7), 16 equivalent conductance.
    ''' </summary>
    Public ReadOnly Property IonsData(ByVal Ion As Integer, ByVal Column As Integer) As Single
        Get
            Return CSng(m_Ions.Records(Ion).FieldValue(Column))
        End Get
    End Property

    Public ReadOnly Property IonsDataName(ByVal Ion As Integer) As String
        Get
            Return CStr(m_Ions.Records(Ion).FieldValue(2))
        End Get
    End Property

    ''' <summary>
    ''' The data version the element file carries, shown after the program's major.minor.
    ''' </summary>
    Public Function GetVersion() As String
        If m_AllElements.Records.Count = 0 Then Return m_AllElements.Version.ToString
        Return m_AllElements.Records(0).c_db_ver
    End Function

    ''' <summary>
    ''' Level 1 sees every element whose program_level lists level 1, in any language.
    ''' </summary>
    Public Sub FilterElementsforLevelOne()
        m_ElementList = FilteredElements(Function(e) ListHas(e.program_level, 1))
    End Sub

    ''' <summary>
    ''' Keeps the elements whose program_level lists Level, whose lang_in lists LanguageNumber and
    ''' whose element_access lists MembranesNumber (lists are comma separated, "1,2,3,"). Levels
    ''' above 4 see what level 4 sees, as with the limits.
    ''' </summary>
    Public Sub FilterElementsOnLanguagAndProgramLevel(ByVal Level As Integer, ByVal LanguageNumber As Integer, ByVal MembranesNumber As Integer)
        If Level > 4 Then Level = 4
        m_ElementList = FilteredElements(Function(e) ListHas(e.program_level, Level) And ListHas(e.lang_in, LanguageNumber) _
                                             And ListHas(e.element_access, MembranesNumber))
    End Sub

    Private Function FilteredElements(ByVal Keep As Func(Of clsElements, Boolean)) As clsROElements
        Dim list As New clsROElements
        For Each rec As clsElements In m_AllElements.Records.Where(Keep)
            list.AddRecord(rec)
        Next
        Return list
    End Function

    Private Shared Function ListHas(ByVal List As String, ByVal Number As Integer) As Boolean
        Return ("," & List & ",").Replace(" ", "").Contains("," & Number.ToString & ",")
    End Function

    ''' <summary>
    ''' Stores Element as a custom element and saves all custom elements to CustomElement.dat. A
    ''' custom element of the same name is replaced. A new one gets the next id above 100000 and a
    ''' name ending in "S" that no other element holds (the marks of a custom element in
    ''' frmElementSelection and frmElementInfo), and that id as its cus_identifier. Element's id,
    ''' name and cus_identifier are set to the stored ones. An error writing the file is thrown to
    ''' the caller.
    ''' </summary>
    Public Function AddCustomElement(ByVal Element As clsElements) As Boolean
        Dim rec As clsElements = m_AllElements.Records.FirstOrDefault(Function(e) e.cus_identifier <> "0" AndAlso e.Ename.ToUpper.Trim = Element.Ename.ToUpper.Trim)
        If rec Is Nothing Then
            Do While Not Element.Ename.EndsWith("S") OrElse m_AllElements.ElementDataByName(Element.Ename) IsNot Nothing
                Element.Ename &= "S"
            Loop
            Element.id = Math.Max(100000, m_AllElements.Records.Max(Function(e) e.id)) + 1
            Element.cus_identifier = Element.id.ToString
            rec = New clsElements
            m_AllElements.AddRecord(rec)
            If m_ElementList IsNot m_AllElements Then m_ElementList.AddRecord(rec)
        Else
            Element.id = rec.id
            Element.cus_identifier = rec.cus_identifier
        End If
        rec.CopyData(Element)

        Dim customList As New clsElementsFileList
        For Each e As clsElements In m_AllElements.Records.Where(Function(x) x.cus_identifier <> "0")
            customList.AddRecord(e)
        Next
        Dim customFile As String = Path.Combine(m_DataFolder, CUSTOM_ELEMENTS_FILE)
        Return customList.Save(customFile)
    End Function
End Class
