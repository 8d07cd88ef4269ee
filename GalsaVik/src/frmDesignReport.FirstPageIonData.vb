Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form

#Region "Report first page"

    ''' <summary>
    ''' Rebuilds dtIonData for the first report page: one row per ion, plus hardness, CO2 and NH3.
    ''' For each of raw, feed, permeate, concentrate stages 1 to 6, blended, post-treated and
    ''' degassed water it stores a value, a TDS and a pH column. Row order is hardness, ions 0 to 6,
    ''' up to three chosen cations, ion 24, ions 30 to 36, ion 45, ions 49 and 50, CO2, NH3, then up
    ''' to two chosen anions. Stage 0 of pass 0 is read unconditionally, so that pass must have at
    ''' least one stage. BPStream, PTStream and DegassedStream default to 0; when they are left out,
    ''' those columns are read from ROStreams(0).
    ''' </summary>
    Sub FirstPageIonData(ByVal RawWaterStreamNo As Integer, ByVal FeedWaterStreamNo As Integer, ByVal PermeateWaterStreamNo As Integer, ByVal ConcWaterStreamNo As Integer, Optional ByVal BPStream As Integer = 0, Optional ByVal PTStream As Integer = 0, Optional ByVal DegassedStream As Integer = 0)

        ' startAdd records whether the hardness row has been written. As a local it begins False
        ' on every call. It is set True only in the first loop's hardness branch, and from then on
        ' it sends the repeated N = 0 pass and every later pass to the ion branch.
        Dim startAdd, AddHardness, HardnessIncr As Boolean
        ' Boolean locals already begin as False, so these assignments leave the values as they
        ' were. What the loop relies on is that startAdd is False the first time N is 0, so the
        ' hardness branch runs exactly once per call.
        startAdd = False : AddHardness = False
        ' Each hardness value is a Single that fills one value slot of the hardness row.
        ' HardnessConc1 is passed only by the single-pass call; the multi-pass call computes its
        ' first concentrate hardness inline from the last stage of pass 0. HardnessConc2 to
        ' HardnessConc6 are set per stage inside the loop.
        Dim HardnessRaw, HardnessFeed, HardnessProduct, HardnessConc1, HardnessConc2, HardnessConc3, HardnessConc4, HardnessConc5, HardnessConc6 As Single
        ' These three fill the blended, post-treated and degassed value slots of the hardness row,
        ' each next to its own stream's TDS and pH.
        Dim HardnessBP, HardnessPT, HardnessD As Single

        ' The schema is rebuilt on every call. Clearing the columns first lets a repeated call add
        ' the same names again; adding a column whose name already exists would throw a
        ' DuplicateNameException. Every column is typed String, so numbers assigned later are
        ' stored as text.
        With dtIonData.Columns
            .Clear()
            ' The schema is IonName followed by three groups of twelve columns, for values, TDS
            ' and pH, 37 columns in all. Each group lists raw, feed, permeate, concentrate stages
            ' 1 to 6, blended, post-treated and degassed in the same order. Every write made
            ' directly in this method addresses a column by name.
            .Add("IonName", System.Type.GetType("System.String"))
            ' The rows written directly in this method store already formatted text in the value
            ' columns. The CO2 and NH3 rows use two decimals in every value column, while the
            ' chosen-ion rows mix three, one and two decimals by stream.
            .Add("RawWaterValue", System.Type.GetType("System.String"))
            .Add("FeedWaterValue", System.Type.GetType("System.String"))
            .Add("PermeateWaterValue", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterValue1", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterValue2", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterValue3", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterValue4", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterValue5", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterValue6", System.Type.GetType("System.String"))
            .Add("BlendedProduct", System.Type.GetType("System.String"))
            .Add("PostTreatment", System.Type.GetType("System.String"))
            .Add("DegasserValue", System.Type.GetType("System.String"))
            ' A TDS column holds the total for the whole stream, not a per-ion figure. Every
            ' AddIonData call and every directly written row reads Tds from the stream itself, so
            ' the same stream figure repeats down the column in each row that fills it.
            .Add("RawWaterTDS", System.Type.GetType("System.String"))
            .Add("FeedWaterTDS", System.Type.GetType("System.String"))
            .Add("PermeateWaterTDS", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterTDS1", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterTDS2", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterTDS3", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterTDS4", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterTDS5", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterTDS6", System.Type.GetType("System.String"))
            .Add("BlendedProductTDS", System.Type.GetType("System.String"))
            .Add("PostTreatmentTDS", System.Type.GetType("System.String"))
            .Add("DegasserTDS", System.Type.GetType("System.String"))
            .Add("RawWaterPh", System.Type.GetType("System.String"))
            .Add("FeedWaterPh", System.Type.GetType("System.String"))
            .Add("PermeateWaterPh", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterPh1", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterPh2", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterPh3", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterPh4", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterPh5", System.Type.GetType("System.String"))
            .Add("ConcentrateWaterPh6", System.Type.GetType("System.String"))
            .Add("BlendedProductPh", System.Type.GetType("System.String"))
            .Add("PostTreatmentPh", System.Type.GetType("System.String"))
            ' DegasserPH is the only pH column spelled with a capital PH. The writes below use
            ' that exact spelling, and when there is no exact match, DataColumnCollection also
            ' matches a name without regard to case.
            .Add("DegasserPH", System.Type.GetType("System.String"))
        End With
        
        ' Clearing the rows makes the row indexes used below start at 0 on every call.
        dtIonData.Rows.Clear()

        ' Hardness for a stream is the sum of its first two IonCaCO3 entries. For example, entries
        ' of 120 and 40 give a reported hardness of 160.
        HardnessRaw = ROStreams(RawWaterStreamNo).IonCaCO3(ION_CONST_Ca) + ROStreams(RawWaterStreamNo).IonCaCO3(ION_CONST_Mg)
        ' Feed and permeate hardness use the same two-entry sum on their own stream numbers. Each
        ' stream number is used directly as an index into ROStreams, so it must be valid there;
        ' otherwise the call fails after the table was cleared and before any row is added.
        HardnessFeed = ROStreams(FeedWaterStreamNo).IonCaCO3(ION_CONST_Ca) + ROStreams(FeedWaterStreamNo).IonCaCO3(ION_CONST_Mg)
        HardnessProduct = ROStreams(PermeateWaterStreamNo).IonCaCO3(ION_CONST_Ca) + ROStreams(PermeateWaterStreamNo).IonCaCO3(ION_CONST_Mg)
        ' HardnessConc1 always reads stage 0 of pass 0. That matches the stage the single-pass
        ' branch uses for its first concentrate column, and the multi-pass branch does not pass
        ' HardnessConc1.
        HardnessConc1 = m_Design.Passes(0).StagesList(0).Concentrate.IonCaCO3(ION_CONST_Ca) + m_Design.Passes(0).StagesList(0).Concentrate.IonCaCO3(ION_CONST_Mg)

        ' Blended, post-treated and degassed hardness are read even when those streams were not
        ' passed in. With the defaults, they come from ROStreams(0).
        HardnessBP = ROStreams(BPStream).IonCaCO3(ION_CONST_Ca) + ROStreams(BPStream).IonCaCO3(ION_CONST_Mg)
        ' With all three optional stream numbers left at their default, HardnessBP, HardnessPT and
        ' HardnessD end up equal, because each is read from ROStreams(0).
        HardnessPT = ROStreams(PTStream).IonCaCO3(ION_CONST_Ca) + ROStreams(PTStream).IonCaCO3(ION_CONST_Mg)
        HardnessD = ROStreams(DegassedStream).IonCaCO3(ION_CONST_Ca) + ROStreams(DegassedStream).IonCaCO3(ION_CONST_Mg)

        HardnessConc2 = m_Design.Passes(0).StagesList(0).Concentrate.IonCaCO3(ION_CONST_Ca) + m_Design.Passes(0).StagesList(0).Concentrate.IonCaCO3(ION_CONST_Mg)

        Dim AlkalinityRaw, AlkalinityFeed, AlkalinityPermeate, AlkalinityConc1 As Single
        Dim AlkalinityConc2, AlkalinityConc3, AlkalinityConc4, AlkalinityConc5, AlkalinityConc6 As Single

        Dim AlkalinityBP, AlkalinityPT, AlkalinityD As Single

        AlkalinityRaw = ROStreams(RawWaterStreamNo).Alkalinity
        AlkalinityFeed = ROStreams(FeedWaterStreamNo).Alkalinity
        AlkalinityPermeate = ROStreams(PermeateWaterStreamNo).Alkalinity
        AlkalinityConc1 = m_Design.Passes(0).StagesList(0).Concentrate.Alkalinity

        AlkalinityBP = ROStreams(BPStream).Alkalinity
        AlkalinityPT = ROStreams(PTStream).Alkalinity
        AlkalinityD = ROStreams(DegassedStream).Alkalinity

        ' N runs 0 to 6 but the body runs eight times, because the first value is repeated after
        ' the hardness row is added. Each run appends exactly one row.
        For N As Integer = 0 To 6

            ' Locals declared inside a VB loop body keep their value from one pass to the next
            ' unless they are assigned. Every per-stage value is set to zero at the top of each
            ' pass, so a stage that does not exist reports 0 rather than a leftover number from an
            ' earlier ion.
            AlkalinityConc6 = 0 : AlkalinityConc5 = 0 : AlkalinityConc4 = 0 : AlkalinityConc3 = 0 : AlkalinityConc2 = 0
            ' The hardness row passes HardnessConc2 to HardnessConc6 rather than Conc2 to Conc6,
            ' so these zeroes are what that row shows for stages missing from pass 0. When stage 1
            ' of pass 0 exists, the stage checks below refill HardnessConc2 from it.
            HardnessConc6 = 0 : HardnessConc5 = 0 : HardnessConc4 = 0 : HardnessConc3 = 0 : HardnessConc2 = 0
            ' Conc2 to Conc6 hold ion N in the concentrate of stages 2 to 6 and so change with N.
            ' The TDS and pH locals describe whole stages, so they come out the same on every pass
            ' of the loop.
            Dim Conc6, Conc5, Conc4, Conc3, Conc2, TdsConc6, TdsConc5, TdsConc4, TdsConc3, TdsConc2 As Single
            Dim PHConc2, PHConc3, PHConc4, PHConc5, PHConc6 As Single
            Conc6 = 0 : Conc5 = 0 : Conc4 = 0 : Conc3 = 0 : Conc2 = 0
            TdsConc2 = 0 : TdsConc3 = 0 : TdsConc4 = 0 : TdsConc5 = 0 : TdsConc6 = 0
            PHConc2 = 0 : PHConc3 = 0 : PHConc4 = 0 : PHConc5 = 0 : PHConc6 = 0
            ' Not Count < 6 means Count >= 6. Stage six (index 5) is read only when the first pass
            ' has at least six stages, which keeps the index inside the stage list. The checks
            ' below follow the same pattern for stages five down to two.
            If Not m_Design.Passes(0).StagesList.Count < 6 Then
                ' On the hardness pass Conc6 is read but not passed on, because that call sends
                ' HardnessConc6 instead. Only the repeated N = 0 pass and the later passes send
                ' Conc values to AddIonData.
                Conc6 = m_Design.Passes(0).StagesList(5).Concentrate.Ion(N)
                ' tds here and Tds elsewhere name the same member, because VB identifiers are not
                ' case-sensitive. The same holds for pH and PH.
                TdsConc6 = m_Design.Passes(0).StagesList(5).Concentrate.tds
                PHConc6 = m_Design.Passes(0).StagesList(5).Concentrate.pH
                AlkalinityConc6 = m_Design.Passes(0).StagesList(5).Concentrate.Alkalinity
                ' Each stage's hardness uses the same two-entry sum as the streams above, read
                ' from that stage's concentrate.
                HardnessConc6 = m_Design.Passes(0).StagesList(5).Concentrate.IonCaCO3(ION_CONST_Ca) + m_Design.Passes(0).StagesList(5).Concentrate.IonCaCO3(ION_CONST_Mg)
            End If
            ' Stage five is index 4 and needs at least five stages. Each check stands alone
            ' instead of forming an ElseIf chain, so a pass with six stages fills all five sets of
            ' locals.
            If Not m_Design.Passes(0).StagesList.Count < 5 Then
                Conc5 = m_Design.Passes(0).StagesList(4).Concentrate.Ion(N)
                TdsConc5 = m_Design.Passes(0).StagesList(4).Concentrate.tds
                PHConc5 = m_Design.Passes(0).StagesList(4).Concentrate.pH
                AlkalinityConc5 = m_Design.Passes(0).StagesList(4).Concentrate.Alkalinity
                HardnessConc5 = m_Design.Passes(0).StagesList(4).Concentrate.IonCaCO3(ION_CONST_Ca) + m_Design.Passes(0).StagesList(4).Concentrate.IonCaCO3(ION_CONST_Mg)
            End If
            ' Example: with three stages in pass 0, this block and the two above it are skipped,
            ' so columns 4 to 6 get 0. The next two blocks read indexes 2 and 1 for columns 3 and
            ' 2.
            If Not m_Design.Passes(0).StagesList.Count < 4 Then
                Conc4 = m_Design.Passes(0).StagesList(3).Concentrate.Ion(N)
                TdsConc4 = m_Design.Passes(0).StagesList(3).Concentrate.tds
                PHConc4 = m_Design.Passes(0).StagesList(3).Concentrate.pH
                AlkalinityConc4 = m_Design.Passes(0).StagesList(3).Concentrate.Alkalinity
                HardnessConc4 = m_Design.Passes(0).StagesList(3).Concentrate.IonCaCO3(ION_CONST_Ca) + m_Design.Passes(0).StagesList(3).Concentrate.IonCaCO3(ION_CONST_Mg)
            End If
            If Not m_Design.Passes(0).StagesList.Count < 3 Then
                Conc3 = m_Design.Passes(0).StagesList(2).Concentrate.Ion(N)
                TdsConc3 = m_Design.Passes(0).StagesList(2).Concentrate.tds
                PHConc3 = m_Design.Passes(0).StagesList(2).Concentrate.pH
                AlkalinityConc3 = m_Design.Passes(0).StagesList(2).Concentrate.Alkalinity
                HardnessConc3 = m_Design.Passes(0).StagesList(2).Concentrate.IonCaCO3(ION_CONST_Ca) + m_Design.Passes(0).StagesList(2).Concentrate.IonCaCO3(ION_CONST_Mg)
            End If
            ' With a single stage, none of the five blocks run, and every loop row gets 0 for
            ' stages 2 to 6. The first concentrate column still reads index 0 or Last, and with
            ' one stage those are the same stage.
            If Not m_Design.Passes(0).StagesList.Count < 2 Then
                Conc2 = m_Design.Passes(0).StagesList(1).Concentrate.Ion(N)
                TdsConc2 = m_Design.Passes(0).StagesList(1).Concentrate.tds
                PHConc2 = m_Design.Passes(0).StagesList(1).Concentrate.pH
                AlkalinityConc2 = m_Design.Passes(0).StagesList(1).Concentrate.Alkalinity
                ' This is the value the hardness row shows for stage 2. It replaces the zero set
                ' at the top of the pass, so a pass 0 with two or more stages shows stage 1's
                ' hardness in that column.
                HardnessConc2 = m_Design.Passes(0).StagesList(1).Concentrate.IonCaCO3(ION_CONST_Ca) + m_Design.Passes(0).StagesList(1).Concentrate.IonCaCO3(ION_CONST_Mg)
            End If

            ' The hardness row goes in ahead of ion 0, on the first pass only. Once the loop ends,
            ' rows 0 to 7 hold hardness followed by ions 0 to 6.
            If N = 0 And Not startAdd Then
                ' With one pass, the first concentrate column comes from the first stage of pass
                ' 0. With more passes it comes from the last stage of pass 0 instead. The same
                ' choice is made for that column's TDS and pH.
                If gPassCount.PassCount = 1 Then
                    ' AddIonData takes its arguments in a fixed order. First come the row label
                    ' and the raw, feed, permeate and first concentrate values, then those four
                    ' streams' TDS and their four pH, then the stage 2 to 6 values, TDS and pH.
                    ' Last come a value, TDS and pH for each of blended, post-treated and
                    ' degassed. In this call every value slot carries a hardness, and the TDS and
                    ' pH slots carry the streams' own figures.
                    AddIonData(HardnessText, HardnessRaw, HardnessFeed, HardnessProduct, HardnessConc1, _
                               ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                                m_Design.Passes(0).StagesList(0).Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                                m_Design.Passes(0).StagesList(0).Concentrate.PH, _
                                HardnessConc2, HardnessConc3, HardnessConc4, HardnessConc5, HardnessConc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                HardnessBP, ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                HardnessPT, ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                HardnessD, ROStreams(DegassedStream).Tds, ROStreams(DegassedStream).PH)
                Else
                    ' With more than one pass, the first concentrate column, its hardness, TDS and
                    ' pH come from the last stage of pass 0. The stage 2 to 6 columns still come from
                    ' the first pass.
                    AddIonData(HardnessText, HardnessRaw, HardnessFeed, HardnessProduct, m_Design.Passes(0).StagesList.Last.Concentrate.IonCaCO3(ION_CONST_Ca) + m_Design.Passes(0).StagesList.Last.Concentrate.IonCaCO3(ION_CONST_Mg), _
                               ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                                                               m_Design.Passes(0).StagesList.Last.Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                                m_Design.Passes(0).StagesList.Last.Concentrate.PH, _
                                HardnessConc2, HardnessConc3, HardnessConc4, HardnessConc5, HardnessConc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                HardnessBP, ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                HardnessPT, ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                HardnessD, ROStreams(DegassedStream).Tds, ROStreams(DegassedStream).PH)
                End If

                ' Stepping N back makes the loop run N = 0 a second time, so ion 0 still gets its
                ' own row right after the hardness row. The startAdd flag keeps the hardness
                ' branch from running again on that repeat. Without either line, ion 0 would be
                ' dropped or the hardness row would be added twice.
                N -= 1
                ' Trace: N was 0 and the line above made it -1. The For statement's step then
                ' brings it back to 0, and since 0 is still within 0 To 6, the body runs again.
                ' With startAdd now True, that pass writes ion 0.
                startAdd = True
            Else
                ' Only a pass count of exactly 1 uses stage 0 for the first concentrate column.
                ' Any other count, including 0, takes the Else branch and reads StagesList.Last of
                ' pass 0.
                If gPassCount.PassCount = 1 Then
                    ' N indexes both the ion name list and every stream's Ion array, so the two
                    ' must share one ion order for labels and values to match.
                    AddIonData(m_ImsdData.IonsDataName(N), ROStreams(RawWaterStreamNo).Ion(N), ROStreams(FeedWaterStreamNo).Ion(N), ROStreams(PermeateWaterStreamNo).Ion(N), _
                                m_Design.Passes(0).StagesList(0).Concentrate.Ion(N), _
                                ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                                m_Design.Passes(0).StagesList(0).Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                                m_Design.Passes(0).StagesList(0).Concentrate.PH, _
                                Conc2, Conc3, Conc4, Conc5, Conc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                ROStreams(BPStream).Ion(N), ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                ROStreams(PTStream).Ion(N), ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                ROStreams(DegassedStream).Ion(N), ROStreams(DegassedStream).Tds, ROStreams(DegassedStream).PH)
                Else
                    ' Same rule as the hardness row: with more than one pass, the last stage of
                    ' pass 0 fills the first concentrate column.
                    AddIonData(m_ImsdData.IonsDataName(N), ROStreams(RawWaterStreamNo).Ion(N), ROStreams(FeedWaterStreamNo).Ion(N), ROStreams(PermeateWaterStreamNo).Ion(N), _
                               m_Design.Passes(0).StagesList.Last.Concentrate.Ion(N), _
                               ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                                m_Design.Passes(0).StagesList.Last.Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                                m_Design.Passes(0).StagesList.Last.Concentrate.PH, _
                                Conc2, Conc3, Conc4, Conc5, Conc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                ROStreams(BPStream).Ion(N), ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                ROStreams(PTStream).Ion(N), ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                ROStreams(DegassedStream).Ion(N), ROStreams(DegassedStream).Tds, ROStreams(DegassedStream).PH)
                End If
            End If
        Next

        ' n1 is the row index the three cation blocks write into. The first block uses the fixed
        ' value 8. The second and third blocks set n1 from .Count just before their own Add, so
        ' they do not depend on the fixed index.
        Dim n1 As Integer

        ' This With block reaches to the end of the method, so every bare .Add, .Item and .Count
        ' below refers to dtIonData.Rows. The two inner With blocks name the same collection
        ' again.
        With dtIonData.Rows
            ' Index 8 is the first free row only because the loop above adds exactly eight rows
            ' (hardness plus ions 0 to 6) to a table that was just cleared. Changing that loop's
            ' range or the hardness insertion moves this index.
            n1 = 8
            ' An empty combo box means no cation was chosen, and no row is added for it.
            If Not refDesForm.cmbCation1.Text = "" Then
                ' The Ion index for the chosen cation is looked up from the text shown in the
                ' combo box.
                Dim DIon1 As Integer = FindDynamicIon(refDesForm.cmbCation1.Text)
                ' Rows.Add with no values appends an empty row, and the lines that follow fill it
                ' by position. So n1 must equal the index of the row just appended, or the values
                ' land in another row.
                .Add()
                ' The label is the combo box text itself, not an entry of IonsDataName, so it
                ' reads exactly as it appears in the combo box.
                .Item(n1).Item("IonName") = refDesForm.cmbCation1.Text
                ' Raw, feed and permeate values are shown to three decimals, for example 0.0456
                ' becomes "0.046". Concentrate values get one decimal (12.34 becomes "12.3"), and
                ' blended, post-treated and degassed values get two (1.234 becomes "1.23").
                ' Formatted ToString follows the current culture, so the decimal separator matches
                ' the machine's regional settings.
                .Item(n1).Item("RawWaterValue") = ROStreams(RawWaterStreamNo).Ion(DIon1).ToString("#0.000")
                .Item(n1).Item("FeedWaterValue") = ROStreams(FeedWaterStreamNo).Ion(DIon1).ToString("#0.000")
                .Item(n1).Item("PermeateWaterValue") = ROStreams(PermeateWaterStreamNo).Ion(DIon1).ToString("#0.000")
                ' The first concentrate column follows the same pass-count rule as the AddIonData
                ' rows: stage 0 of pass 0 when the count is exactly 1, otherwise the last stage of
                ' pass 0.
                If gPassCount.PassCount = 1 Then
                    .Item(n1).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList(0).Concentrate.Ion(DIon1).ToString("#0.0")
                Else
                    ' Example: with two passes and three stages in pass 0, ConcentrateWaterValue1
                    ' shows the third stage (index 2). ConcentrateWaterValue3 below reads that
                    ' same stage, so both columns show the same figure.
                    .Item(n1).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList.Last.Concentrate.Ion(DIon1).ToString("#0.0")
                End If
                ' Concentrate columns 2 to 6 are written only for stages that exist. In this row
                ' the others stay empty (DBNull) rather than zero.
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    ' Rows.Item(n1) returns the DataRow at that index, and Item with a column name
                    ' sets one cell. Each of these lines therefore writes a single cell of the row
                    ' appended above.
                    .Item(n1).Item("ConcentrateWaterValue2") = m_Design.Passes(0).StagesList(1).Concentrate.Ion(DIon1).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    .Item(n1).Item("ConcentrateWaterValue3") = m_Design.Passes(0).StagesList(2).Concentrate.Ion(DIon1).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    .Item(n1).Item("ConcentrateWaterValue4") = m_Design.Passes(0).StagesList(3).Concentrate.Ion(DIon1).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    .Item(n1).Item("ConcentrateWaterValue5") = m_Design.Passes(0).StagesList(4).Concentrate.Ion(DIon1).ToString("#0.0")
                End If
                ' A single-line If guards stage six the same way as the block Ifs above.
                If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(n1).Item("ConcentrateWaterValue6") = m_Design.Passes(0).StagesList(5).Concentrate.Ion(DIon1).ToString("#0.0")


                .Item(n1).Item("BlendedProduct") = ROStreams(BPStream).Ion(DIon1).ToString("#0.00")
                .Item(n1).Item("PostTreatment") = ROStreams(PTStream).Ion(DIon1).ToString("#0.00")
                ' A chosen cation shows the degassed stream's own value here, unlike the rows for
                ' ions 45, 49 and 50, which pass zero in all three degassed slots.
                .Item(n1).Item("DegasserValue") = ROStreams(DegassedStream).Ion(DIon1).ToString("#0.00")

                ' TDS and pH are assigned without a format string and are stored as text in the
                ' String columns.
                .Item(n1).Item("RawWaterTDS") = ROStreams(RawWaterStreamNo).Tds
                .Item(n1).Item("FeedWaterTDS") = ROStreams(FeedWaterStreamNo).Tds
                .Item(n1).Item("PermeateWaterTDS") = ROStreams(PermeateWaterStreamNo).Tds
                ' In this row the first concentrate TDS is chosen by the same pass-count test as
                ' the first concentrate value and pH, so those three cells describe one stage.
                If gPassCount.PassCount = 1 Then
                    .Item(n1).Item("ConcentrateWaterTDS1") = m_Design.Passes(0).StagesList(0).Concentrate.Tds
                Else
                    .Item(n1).Item("ConcentrateWaterTDS1") = m_Design.Passes(0).StagesList.Last.Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    .Item(n1).Item("ConcentrateWaterTDS2") = m_Design.Passes(0).StagesList(1).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    .Item(n1).Item("ConcentrateWaterTDS3") = m_Design.Passes(0).StagesList(2).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    .Item(n1).Item("ConcentrateWaterTDS4") = m_Design.Passes(0).StagesList(3).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    .Item(n1).Item("ConcentrateWaterTDS5") = m_Design.Passes(0).StagesList(4).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(n1).Item("ConcentrateWaterTDS6") = m_Design.Passes(0).StagesList(5).Concentrate.Tds

                .Item(n1).Item("BlendedProductTDS") = ROStreams(BPStream).Tds
                .Item(n1).Item("PostTreatmentTDS") = ROStreams(PTStream).Tds
                .Item(n1).Item("DegasserTDS") = ROStreams(DegassedStream).Tds

                ' Each pH cell holds the pH of the whole stream, so a chosen-ion row shows the
                ' same pH for a given stream as every other row that fills that column.
                .Item(n1).Item("RawWaterPh") = ROStreams(RawWaterStreamNo).PH
                .Item(n1).Item("FeedWaterPh") = ROStreams(FeedWaterStreamNo).PH
                .Item(n1).Item("PermeateWaterPh") = ROStreams(PermeateWaterStreamNo).PH
                If gPassCount.PassCount = 1 Then
                    .Item(n1).Item("ConcentrateWaterPh1") = m_Design.Passes(0).StagesList(0).Concentrate.PH
                Else
                    .Item(n1).Item("ConcentrateWaterPh1") = m_Design.Passes(0).StagesList.Last.Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    .Item(n1).Item("ConcentrateWaterPh2") = m_Design.Passes(0).StagesList(1).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    .Item(n1).Item("ConcentrateWaterPh3") = m_Design.Passes(0).StagesList(2).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    .Item(n1).Item("ConcentrateWaterPh4") = m_Design.Passes(0).StagesList(3).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    .Item(n1).Item("ConcentrateWaterPh5") = m_Design.Passes(0).StagesList(4).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(n1).Item("ConcentrateWaterPh6") = m_Design.Passes(0).StagesList(5).Concentrate.PH

                .Item(n1).Item("BlendedProductPh") = ROStreams(BPStream).PH
                .Item(n1).Item("PostTreatmentPh") = ROStreams(PTStream).PH
                .Item(n1).Item("DegasserPH") = ROStreams(DegassedStream).PH

            End If

            ' N2 is declared outside the If but assigned only inside it, and it is read only when
            ' the second combo box has text.
            Dim N2 As Integer
            ' The second cation uses the same column layout as the first and goes on the next free
            ' row, whether or not the first cation was chosen.
            If Not refDesForm.cmbCation2.Text = "" Then

                ' Reading .Count before .Add gives the index the new row will take. Example: if
                ' the first cation was added, Count is 9 and this row is 9. If it was not, Count
                ' is 8 and this row takes index 8, the slot the first cation would have used.
                n1 = .Count
                ' The index FindDynamicIon returns is used for every Ion read in this row, raw
                ' through degassed, so all of the row's value columns describe the same ion.
                N2 = FindDynamicIon(refDesForm.cmbCation2.Text)
                .Add()
                ' As for the first cation, the row label is the combo box text rather than a name
                ' from IonsDataName.
                .Item(n1).Item("IonName") = refDesForm.cmbCation2.Text
                .Item(n1).Item("RawWaterValue") = ROStreams(RawWaterStreamNo).Ion(N2).ToString("#0.000")
                .Item(n1).Item("FeedWaterValue") = ROStreams(FeedWaterStreamNo).Ion(N2).ToString("#0.000")
                .Item(n1).Item("PermeateWaterValue") = ROStreams(PermeateWaterStreamNo).Ion(N2).ToString("#0.000")
                If gPassCount.PassCount = 1 Then
                    .Item(n1).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList(0).Concentrate.Ion(N2).ToString("#0.0")
                Else
                    .Item(n1).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList.Last.Concentrate.Ion(N2).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    .Item(n1).Item("ConcentrateWaterValue2") = m_Design.Passes(0).StagesList(1).Concentrate.Ion(N2).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    .Item(n1).Item("ConcentrateWaterValue3") = m_Design.Passes(0).StagesList(2).Concentrate.Ion(N2).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    .Item(n1).Item("ConcentrateWaterValue4") = m_Design.Passes(0).StagesList(3).Concentrate.Ion(N2).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    .Item(n1).Item("ConcentrateWaterValue5") = m_Design.Passes(0).StagesList(4).Concentrate.Ion(N2).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(n1).Item("ConcentrateWaterValue6") = m_Design.Passes(0).StagesList(5).Concentrate.Ion(N2).ToString("#0.0")

                ' The blended, post-treated and degassed values use the optional stream numbers.
                ' With the defaults, all three read ROStreams(0) and show the same figure.
                .Item(n1).Item("BlendedProduct") = ROStreams(BPStream).Ion(N2).ToString("#0.00")

                .Item(n1).Item("PostTreatment") = ROStreams(PTStream).Ion(N2).ToString("#0.00")
                .Item(n1).Item("DegasserValue") = ROStreams(DegassedStream).Ion(N2).ToString("#0.00")

                .Item(n1).Item("RawWaterTDS") = ROStreams(RawWaterStreamNo).Tds
                .Item(n1).Item("FeedWaterTDS") = ROStreams(FeedWaterStreamNo).Tds
                .Item(n1).Item("PermeateWaterTDS") = ROStreams(PermeateWaterStreamNo).Tds
                If gPassCount.PassCount = 1 Then
                    .Item(n1).Item("ConcentrateWaterTDS1") = m_Design.Passes(0).StagesList(0).Concentrate.Tds
                Else
                    .Item(n1).Item("ConcentrateWaterTDS1") = m_Design.Passes(0).StagesList.Last.Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    .Item(n1).Item("ConcentrateWaterTDS2") = m_Design.Passes(0).StagesList(1).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    .Item(n1).Item("ConcentrateWaterTDS3") = m_Design.Passes(0).StagesList(2).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    .Item(n1).Item("ConcentrateWaterTDS4") = m_Design.Passes(0).StagesList(3).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    .Item(n1).Item("ConcentrateWaterTDS5") = m_Design.Passes(0).StagesList(4).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(n1).Item("ConcentrateWaterTDS6") = m_Design.Passes(0).StagesList(5).Concentrate.Tds

                .Item(n1).Item("BlendedProductTDS") = ROStreams(BPStream).Tds
                .Item(n1).Item("PostTreatmentTDS") = ROStreams(PTStream).Tds
                .Item(n1).Item("DegasserTDS") = ROStreams(DegassedStream).Tds

                .Item(n1).Item("RawWaterPh") = ROStreams(RawWaterStreamNo).PH
                .Item(n1).Item("FeedWaterPh") = ROStreams(FeedWaterStreamNo).PH
                .Item(n1).Item("PermeateWaterPh") = ROStreams(PermeateWaterStreamNo).PH

                ' The first concentrate pH uses the same stage as this row's first concentrate
                ' value and TDS, chosen by the same pass-count test.
                If gPassCount.PassCount = 1 Then
                    .Item(n1).Item("ConcentrateWaterPh1") = m_Design.Passes(0).StagesList(0).Concentrate.PH
                Else
                    .Item(n1).Item("ConcentrateWaterPh1") = m_Design.Passes(0).StagesList.Last.Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    .Item(n1).Item("ConcentrateWaterPh2") = m_Design.Passes(0).StagesList(1).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    .Item(n1).Item("ConcentrateWaterPh3") = m_Design.Passes(0).StagesList(2).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    .Item(n1).Item("ConcentrateWaterPh4") = m_Design.Passes(0).StagesList(3).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    .Item(n1).Item("ConcentrateWaterPh5") = m_Design.Passes(0).StagesList(4).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(n1).Item("ConcentrateWaterPh6") = m_Design.Passes(0).StagesList(5).Concentrate.PH

                .Item(n1).Item("BlendedProductPh") = ROStreams(BPStream).PH
                .Item(n1).Item("PostTreatmentPh") = ROStreams(PTStream).PH
                ' When this block ends, n1 still holds the second cation's index. The third block
                ' does not add 1 to it but reads .Count again, so its index is right whether or
                ' not the second cation was added.
                .Item(n1).Item("DegasserPH") = ROStreams(DegassedStream).PH

            End If

            ' N3 follows the same pattern as N2: it is declared outside the If and assigned only
            ' when the third combo box has text.
            Dim N3 As Integer
            ' The third cation follows the same layout and goes on the next free row.
            If Not refDesForm.cmbCation3.Text = "" Then
                ' Here the lookup comes before n1 is read. What n1 needs is to be taken before
                ' .Add, because .Count read after the Add would point one past the new row.
                N3 = FindDynamicIon(refDesForm.cmbCation3.Text)
                ' Example: with all three cations chosen, the cation rows take indexes 8, 9 and
                ' 10, and the next row appended is ion 24 at index 11.
                n1 = .Count
                .Add()
                .Item(n1).Item("IonName") = refDesForm.cmbCation3.Text
                .Item(n1).Item("RawWaterValue") = ROStreams(RawWaterStreamNo).Ion(N3).ToString("#0.000")
                .Item(n1).Item("FeedWaterValue") = ROStreams(FeedWaterStreamNo).Ion(N3).ToString("#0.000")
                .Item(n1).Item("PermeateWaterValue") = ROStreams(PermeateWaterStreamNo).Ion(N3).ToString("#0.000")
                If gPassCount.PassCount = 1 Then
                    .Item(n1).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList(0).Concentrate.Ion(N3).ToString("#0.0")
                Else
                    .Item(n1).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList.Last.Concentrate.Ion(N3).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    .Item(n1).Item("ConcentrateWaterValue2") = m_Design.Passes(0).StagesList(1).Concentrate.Ion(N3).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    .Item(n1).Item("ConcentrateWaterValue3") = m_Design.Passes(0).StagesList(2).Concentrate.Ion(N3).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    .Item(n1).Item("ConcentrateWaterValue4") = m_Design.Passes(0).StagesList(3).Concentrate.Ion(N3).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    .Item(n1).Item("ConcentrateWaterValue5") = m_Design.Passes(0).StagesList(4).Concentrate.Ion(N3).ToString("#0.0")
                End If
                If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(n1).Item("ConcentrateWaterValue6") = m_Design.Passes(0).StagesList(5).Concentrate.Ion(N3).ToString("#0.0")


                .Item(n1).Item("BlendedProduct") = ROStreams(BPStream).Ion(N3).ToString("#0.00")

                .Item(n1).Item("PostTreatment") = ROStreams(PTStream).Ion(N3).ToString("#0.00")
                .Item(n1).Item("DegasserValue") = ROStreams(DegassedStream).Ion(N3).ToString("#0.00")

                .Item(n1).Item("RawWaterTDS") = ROStreams(RawWaterStreamNo).Tds
                .Item(n1).Item("FeedWaterTDS") = ROStreams(FeedWaterStreamNo).Tds
                .Item(n1).Item("PermeateWaterTDS") = ROStreams(PermeateWaterStreamNo).Tds
                If gPassCount.PassCount = 1 Then
                    .Item(n1).Item("ConcentrateWaterTDS1") = m_Design.Passes(0).StagesList(0).Concentrate.Tds
                Else
                    .Item(n1).Item("ConcentrateWaterTDS1") = m_Design.Passes(0).StagesList.Last.Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    .Item(n1).Item("ConcentrateWaterTDS2") = m_Design.Passes(0).StagesList(1).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    .Item(n1).Item("ConcentrateWaterTDS3") = m_Design.Passes(0).StagesList(2).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    .Item(n1).Item("ConcentrateWaterTDS4") = m_Design.Passes(0).StagesList(3).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    .Item(n1).Item("ConcentrateWaterTDS5") = m_Design.Passes(0).StagesList(4).Concentrate.Tds
                End If
                If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(n1).Item("ConcentrateWaterTDS6") = m_Design.Passes(0).StagesList(5).Concentrate.Tds

                .Item(n1).Item("BlendedProductTDS") = ROStreams(BPStream).Tds
                .Item(n1).Item("PostTreatmentTDS") = ROStreams(PTStream).Tds
                .Item(n1).Item("DegasserTDS") = ROStreams(DegassedStream).Tds

                .Item(n1).Item("RawWaterPh") = ROStreams(RawWaterStreamNo).PH
                .Item(n1).Item("FeedWaterPh") = ROStreams(FeedWaterStreamNo).PH
                .Item(n1).Item("PermeateWaterPh") = ROStreams(PermeateWaterStreamNo).PH
                If gPassCount.PassCount = 1 Then
                    .Item(n1).Item("ConcentrateWaterPh1") = m_Design.Passes(0).StagesList(0).Concentrate.PH
                Else
                    .Item(n1).Item("ConcentrateWaterPh1") = m_Design.Passes(0).StagesList.Last.Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    .Item(n1).Item("ConcentrateWaterPh2") = m_Design.Passes(0).StagesList(1).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    .Item(n1).Item("ConcentrateWaterPh3") = m_Design.Passes(0).StagesList(2).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    .Item(n1).Item("ConcentrateWaterPh4") = m_Design.Passes(0).StagesList(3).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    .Item(n1).Item("ConcentrateWaterPh5") = m_Design.Passes(0).StagesList(4).Concentrate.PH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(n1).Item("ConcentrateWaterPh6") = m_Design.Passes(0).StagesList(5).Concentrate.PH

                .Item(n1).Item("BlendedProductPh") = ROStreams(BPStream).PH
                .Item(n1).Item("PostTreatmentPh") = ROStreams(PTStream).PH
                ' The third cation's row is complete here. From this point on, rows are appended
                ' by AddIonData and by the CO2, NH3 and anion blocks, and none of them read or
                ' change n1 again.
                .Item(n1).Item("DegasserPH") = ROStreams(DegassedStream).PH

            End If

            ' A loop over a single value keeps ion 24 in the same per-ion pattern as the ranges
            ' that follow. Its locals are declared and zeroed afresh for this block.
            For N As Integer = 24 To 24
                ' These locals are scoped to this For body and are separate from the ones in the
                ' first loop, whose scope ended with that loop, so the same names can be declared
                ' again.
                Dim Conc1, Conc2, Conc3, Conc4, Conc5, Conc6, TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, PHConc2, PHConc3, PHConc4, PHConc5, PHConc6 As Single
                Conc1 = 0 : Conc3 = 0 : Conc4 = 0 : Conc5 = 0 : Conc6 = 0
                Conc2 = 0 : TdsConc2 = 0 : TdsConc3 = 0 : TdsConc4 = 0 : TdsConc5 = 0 : TdsConc6 = 0
                PHConc2 = 0 : PHConc3 = 0 : PHConc4 = 0 : PHConc5 = 0 : PHConc6 = 0

                ' Stage values here are guarded by stage count in the same way as in the first
                ' loop. Stages that are missing pass 0 to AddIonData.
                If Not m_Design.Passes(0).StagesList.Count < 6 Then
                    ' For ion 24 only the Conc values are specific to the ion. The TDS and pH read
                    ' next to them describe whole stages and equal those read in the first loop.
                    Conc6 = m_Design.Passes(0).StagesList(5).Concentrate.Ion(N)
                    TdsConc6 = m_Design.Passes(0).StagesList(5).Concentrate.tds
                    PHConc6 = m_Design.Passes(0).StagesList(5).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    Conc5 = m_Design.Passes(0).StagesList(4).Concentrate.Ion(N)
                    TdsConc5 = m_Design.Passes(0).StagesList(4).Concentrate.tds
                    PHConc5 = m_Design.Passes(0).StagesList(4).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    Conc4 = m_Design.Passes(0).StagesList(3).Concentrate.Ion(N)
                    TdsConc4 = m_Design.Passes(0).StagesList(3).Concentrate.tds
                    PHConc4 = m_Design.Passes(0).StagesList(3).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    Conc3 = m_Design.Passes(0).StagesList(2).Concentrate.Ion(N)
                    TdsConc3 = m_Design.Passes(0).StagesList(2).Concentrate.tds
                    PHConc3 = m_Design.Passes(0).StagesList(2).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    Conc2 = m_Design.Passes(0).StagesList(1).Concentrate.Ion(N)
                    TdsConc2 = m_Design.Passes(0).StagesList(1).Concentrate.tds
                    PHConc2 = m_Design.Passes(0).StagesList(1).Concentrate.pH
                End If


                ' The same pass-count rule as in the first loop decides which stage supplies ion
                ' 24's first concentrate value, TDS and pH.
                If gPassCount.PassCount = 1 Then
                    ' The label comes from IonsDataName(24) and the values from Ion(24) of each
                    ' stream. The row sits right after the last cation row, or at index 8 when no
                    ' cation was chosen.
                    AddIonData(m_ImsdData.IonsDataName(N), ROStreams(RawWaterStreamNo).Ion(N), ROStreams(FeedWaterStreamNo).Ion(N), ROStreams(PermeateWaterStreamNo).Ion(N), _
                                m_Design.Passes(0).StagesList(0).Concentrate.Ion(N), _
                                ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                                m_Design.Passes(0).StagesList(0).Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                                m_Design.Passes(0).StagesList(0).Concentrate.PH, _
                                Conc2, Conc3, Conc4, Conc5, Conc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                ROStreams(BPStream).Ion(N), ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                ROStreams(PTStream).Ion(N), ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                ROStreams(DegassedStream).Ion(N), ROStreams(DegassedStream).Tds, ROStreams(DegassedStream).PH)
                Else
                    AddIonData(m_ImsdData.IonsDataName(N), ROStreams(RawWaterStreamNo).Ion(N), ROStreams(FeedWaterStreamNo).Ion(N), ROStreams(PermeateWaterStreamNo).Ion(N), _
                               m_Design.Passes(0).StagesList.Last.Concentrate.Ion(N), _
                               ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                               m_Design.Passes(0).StagesList.Last.Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                               m_Design.Passes(0).StagesList.Last.Concentrate.PH, _
                                Conc2, Conc3, Conc4, Conc5, Conc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                ROStreams(BPStream).Ion(N), ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                ROStreams(PTStream).Ion(N), ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                ROStreams(DegassedStream).Ion(N), ROStreams(DegassedStream).Tds, ROStreams(DegassedStream).PH)
                End If
            Next

            ' Ions 30 to 36 each get one row, in index order.
            For N As Integer = 30 To 36
                ' The locals are zeroed again at the top of each pass, before the stage checks. A
                ' stage missing from pass 0 therefore reports 0 for each of ions 30 to 36, not a
                ' figure left over from the previous ion.
                Dim Conc1, Conc2, Conc3, Conc4, Conc5, Conc6, TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, PHConc2, PHConc3, PHConc4, PHConc5, PHConc6 As Single
                Conc1 = 0 : Conc3 = 0 : Conc4 = 0 : Conc5 = 0 : Conc6 = 0
                Conc2 = 0 : TdsConc2 = 0 : TdsConc3 = 0 : TdsConc4 = 0 : TdsConc5 = 0 : TdsConc6 = 0
                PHConc2 = 0 : PHConc3 = 0 : PHConc4 = 0 : PHConc5 = 0 : PHConc6 = 0
                If Not m_Design.Passes(0).StagesList.Count < 6 Then
                    Conc6 = m_Design.Passes(0).StagesList(5).Concentrate.Ion(N)
                    TdsConc6 = m_Design.Passes(0).StagesList(5).Concentrate.tds
                    PHConc6 = m_Design.Passes(0).StagesList(5).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    Conc5 = m_Design.Passes(0).StagesList(4).Concentrate.Ion(N)
                    TdsConc5 = m_Design.Passes(0).StagesList(4).Concentrate.tds
                    PHConc5 = m_Design.Passes(0).StagesList(4).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    Conc4 = m_Design.Passes(0).StagesList(3).Concentrate.Ion(N)
                    TdsConc4 = m_Design.Passes(0).StagesList(3).Concentrate.tds
                    PHConc4 = m_Design.Passes(0).StagesList(3).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    Conc3 = m_Design.Passes(0).StagesList(2).Concentrate.Ion(N)
                    TdsConc3 = m_Design.Passes(0).StagesList(2).Concentrate.tds
                    PHConc3 = m_Design.Passes(0).StagesList(2).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    Conc2 = m_Design.Passes(0).StagesList(1).Concentrate.Ion(N)
                    TdsConc2 = m_Design.Passes(0).StagesList(1).Concentrate.tds
                    PHConc2 = m_Design.Passes(0).StagesList(1).Concentrate.pH
                End If


                If gPassCount.PassCount = 1 Then
                    AddIonData(m_ImsdData.IonsDataName(N), ROStreams(RawWaterStreamNo).Ion(N), ROStreams(FeedWaterStreamNo).Ion(N), ROStreams(PermeateWaterStreamNo).Ion(N), _
                                m_Design.Passes(0).StagesList(0).Concentrate.Ion(N), _
                                ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                                m_Design.Passes(0).StagesList(0).Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                               m_Design.Passes(0).StagesList(0).Concentrate.PH, _
                                Conc2, Conc3, Conc4, Conc5, Conc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                ROStreams(BPStream).Ion(N), ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                ROStreams(PTStream).Ion(N), ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                ROStreams(DegassedStream).Ion(N), ROStreams(DegassedStream).Tds, ROStreams(DegassedStream).PH)
                Else
                    ' In the multi-pass call, StagesList.Last of pass 0 supplies the first column
                    ' group for each of the seven ions. When pass 0 has one stage, Last and index
                    ' 0 are the same stage, and both calls give the same row.
                    AddIonData(m_ImsdData.IonsDataName(N), ROStreams(RawWaterStreamNo).Ion(N), ROStreams(FeedWaterStreamNo).Ion(N), ROStreams(PermeateWaterStreamNo).Ion(N), _
                               m_Design.Passes(0).StagesList.Last.Concentrate.Ion(N), _
                               ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                               m_Design.Passes(0).StagesList.Last.Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                               m_Design.Passes(0).StagesList.Last.Concentrate.PH, _
                                Conc2, Conc3, Conc4, Conc5, Conc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                ROStreams(BPStream).Ion(N), ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                ROStreams(PTStream).Ion(N), ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                ROStreams(DegassedStream).Ion(N), ROStreams(DegassedStream).Tds, ROStreams(DegassedStream).PH)
                End If
            Next
            ' Ion 45 gets a single row through the same pattern.
            For N As Integer = 45 To 45
                ' Ion 45 uses the same reads as ion 24; only the degassed arguments differ.
                Dim Conc1, Conc2, Conc3, Conc4, Conc5, Conc6, TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, PHConc2, PHConc3, PHConc4, PHConc5, PHConc6 As Single
                Conc1 = 0 : Conc3 = 0 : Conc4 = 0 : Conc5 = 0 : Conc6 = 0
                Conc2 = 0 : TdsConc2 = 0 : TdsConc3 = 0 : TdsConc4 = 0 : TdsConc5 = 0 : TdsConc6 = 0
                PHConc2 = 0 : PHConc3 = 0 : PHConc4 = 0 : PHConc5 = 0 : PHConc6 = 0
                If Not m_Design.Passes(0).StagesList.Count < 6 Then
                    Conc6 = m_Design.Passes(0).StagesList(5).Concentrate.Ion(N)
                    TdsConc6 = m_Design.Passes(0).StagesList(5).Concentrate.tds
                    PHConc6 = m_Design.Passes(0).StagesList(5).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    Conc5 = m_Design.Passes(0).StagesList(4).Concentrate.Ion(N)
                    TdsConc5 = m_Design.Passes(0).StagesList(4).Concentrate.tds
                    PHConc5 = m_Design.Passes(0).StagesList(4).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    Conc4 = m_Design.Passes(0).StagesList(3).Concentrate.Ion(N)
                    TdsConc4 = m_Design.Passes(0).StagesList(3).Concentrate.tds
                    PHConc4 = m_Design.Passes(0).StagesList(3).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    Conc3 = m_Design.Passes(0).StagesList(2).Concentrate.Ion(N)
                    TdsConc3 = m_Design.Passes(0).StagesList(2).Concentrate.tds
                    PHConc3 = m_Design.Passes(0).StagesList(2).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    Conc2 = m_Design.Passes(0).StagesList(1).Concentrate.Ion(N)
                    TdsConc2 = m_Design.Passes(0).StagesList(1).Concentrate.tds
                    PHConc2 = m_Design.Passes(0).StagesList(1).Concentrate.pH
                End If


                If gPassCount.PassCount = 1 Then
                    ' The trailing 0I, 0I, 0I are Integer zero literals in the degassed value, TDS
                    ' and pH slots. This row reports zero there whatever DegassedStream is, while
                    ' the blended and post-treated columns still read their streams.
                    AddIonData(m_ImsdData.IonsDataName(N), ROStreams(RawWaterStreamNo).Ion(N), ROStreams(FeedWaterStreamNo).Ion(N), ROStreams(PermeateWaterStreamNo).Ion(N), _
                                m_Design.Passes(0).StagesList(0).Concentrate.Ion(N), _
                                ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                                m_Design.Passes(0).StagesList(0).Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                               m_Design.Passes(0).StagesList(0).Concentrate.PH, _
                                Conc2, Conc3, Conc4, Conc5, Conc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                ROStreams(BPStream).Ion(N), ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                ROStreams(PTStream).Ion(N), ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                0I, 0I, 0I)
                Else
                    ' The multi-pass call passes the same three zeros, so the degassed columns of
                    ' ion 45 are zero for any pass count.
                    AddIonData(m_ImsdData.IonsDataName(N), ROStreams(RawWaterStreamNo).Ion(N), ROStreams(FeedWaterStreamNo).Ion(N), ROStreams(PermeateWaterStreamNo).Ion(N), _
                               m_Design.Passes(0).StagesList.Last.Concentrate.Ion(N), _
                                ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                                m_Design.Passes(0).StagesList.Last.Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                                m_Design.Passes(0).StagesList.Last.Concentrate.PH, _
                                Conc2, Conc3, Conc4, Conc5, Conc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                ROStreams(BPStream).Ion(N), ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                ROStreams(PTStream).Ion(N), ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                0I, 0I, 0I)
                End If
            Next
            ' Ions 49 and 50 get one row each, with the same zero degassed columns as ion 45.
            For N As Integer = 49 To 50
                ' N reaches 50 here. Every stream's Ion, every Ion read from pass 0's concentrates
                ' and IonsDataName must therefore accept index 50.
                Dim Conc1, Conc2, Conc3, Conc4, Conc5, Conc6, TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, PHConc2, PHConc3, PHConc4, PHConc5, PHConc6 As Single
                Conc1 = 0 : Conc3 = 0 : Conc4 = 0 : Conc5 = 0 : Conc6 = 0
                Conc2 = 0 : TdsConc2 = 0 : TdsConc3 = 0 : TdsConc4 = 0 : TdsConc5 = 0 : TdsConc6 = 0
                PHConc2 = 0 : PHConc3 = 0 : PHConc4 = 0 : PHConc5 = 0 : PHConc6 = 0
                If Not m_Design.Passes(0).StagesList.Count < 6 Then
                    Conc6 = m_Design.Passes(0).StagesList(5).Concentrate.Ion(N)
                    TdsConc6 = m_Design.Passes(0).StagesList(5).Concentrate.tds
                    PHConc6 = m_Design.Passes(0).StagesList(5).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 5 Then
                    Conc5 = m_Design.Passes(0).StagesList(4).Concentrate.Ion(N)
                    TdsConc5 = m_Design.Passes(0).StagesList(4).Concentrate.tds
                    PHConc5 = m_Design.Passes(0).StagesList(4).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 4 Then
                    Conc4 = m_Design.Passes(0).StagesList(3).Concentrate.Ion(N)
                    TdsConc4 = m_Design.Passes(0).StagesList(3).Concentrate.tds
                    PHConc4 = m_Design.Passes(0).StagesList(3).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 3 Then
                    Conc3 = m_Design.Passes(0).StagesList(2).Concentrate.Ion(N)
                    TdsConc3 = m_Design.Passes(0).StagesList(2).Concentrate.tds
                    PHConc3 = m_Design.Passes(0).StagesList(2).Concentrate.pH
                End If
                If Not m_Design.Passes(0).StagesList.Count < 2 Then
                    Conc2 = m_Design.Passes(0).StagesList(1).Concentrate.Ion(N)
                    TdsConc2 = m_Design.Passes(0).StagesList(1).Concentrate.tds
                    PHConc2 = m_Design.Passes(0).StagesList(1).Concentrate.pH
                End If


                If gPassCount.PassCount = 1 Then
                    AddIonData(m_ImsdData.IonsDataName(N), ROStreams(RawWaterStreamNo).Ion(N), ROStreams(FeedWaterStreamNo).Ion(N), ROStreams(PermeateWaterStreamNo).Ion(N), _
                                m_Design.Passes(0).StagesList(0).Concentrate.Ion(N), _
                                ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                                m_Design.Passes(0).StagesList(0).Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                                m_Design.Passes(0).StagesList(0).Concentrate.PH, _
                                Conc2, Conc3, Conc4, Conc5, Conc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                ROStreams(BPStream).Ion(N), ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                ROStreams(PTStream).Ion(N), ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                0I, 0I, 0I)
                Else
                    ' With more than one pass, ions 49 and 50 take their first concentrate group
                    ' from the last stage of pass 0, like every other AddIonData row.
                    AddIonData(m_ImsdData.IonsDataName(N), ROStreams(RawWaterStreamNo).Ion(N), ROStreams(FeedWaterStreamNo).Ion(N), ROStreams(PermeateWaterStreamNo).Ion(N), _
                               m_Design.Passes(0).StagesList.Last.Concentrate.Ion(N), _
                               ROStreams(RawWaterStreamNo).Tds, ROStreams(FeedWaterStreamNo).Tds, ROStreams(PermeateWaterStreamNo).Tds, _
                               m_Design.Passes(0).StagesList.Last.Concentrate.Tds, ROStreams(RawWaterStreamNo).PH, ROStreams(FeedWaterStreamNo).PH, ROStreams(PermeateWaterStreamNo).PH, _
                               m_Design.Passes(0).StagesList.Last.Concentrate.PH, _
                                Conc2, Conc3, Conc4, Conc5, Conc6, _
                                TdsConc2, TdsConc3, TdsConc4, TdsConc5, TdsConc6, _
                                PHConc2, PHConc3, PHConc4, PHConc5, PHConc6, _
                                ROStreams(BPStream).Ion(N), ROStreams(BPStream).Tds, ROStreams(BPStream).PH, _
                                ROStreams(PTStream).Ion(N), ROStreams(PTStream).Tds, ROStreams(PTStream).PH, _
                                0I, 0I, 0I)
                End If
            Next

            ' The current row count gives the index of the next free row. The CO2, NH3 and anion
            ' rows therefore follow however many cation rows were added above.
            Dim Nr As Integer = dtIonData.Rows.Count
            ' CO2 and NH3 are read as stream properties rather than through Ion(N), so their rows
            ' are built here by hand instead of through AddIonData.
            Dim CO2Conc1, CO2Conc6, CO2Conc5, CO2Conc4, CO2Conc3, CO2Conc2, CO2Conc7, CO2Conc8, CO2Conc9 As Single
            ' Only the stage 2 to 6 entries are filled below. The first concentrate column of both
            ' rows reads stage 0 of pass 0 directly.
            Dim NH3Conc1, NH3Conc6, NH3Conc5, NH3Conc4, NH3Conc3, NH3Conc2, NH3Conc7, NH3Conc8, NH3Conc9 As Single
            ' Stage values start at zero, so stages that do not exist show "0.00" in the CO2 and
            ' NH3 rows. This differs from the chosen-ion rows, where those cells stay empty.
            CO2Conc6 = 0 : CO2Conc5 = 0 : CO2Conc4 = 0 : CO2Conc3 = 0 : CO2Conc2 = 0
            NH3Conc6 = 0 : NH3Conc5 = 0 : NH3Conc4 = 0 : NH3Conc3 = 0 : NH3Conc2 = 0
            ' Example: with four stages in pass 0, this block and the next are skipped, so
            ' CO2Conc5, CO2Conc6, NH3Conc5 and NH3Conc6 stay 0. Stages 2 to 4 read indexes 1 to 3.
            If Not m_Design.Passes(0).StagesList.Count < 6 Then
                CO2Conc6 = m_Design.Passes(0).StagesList(5).Concentrate.CO2
                NH3Conc6 = m_Design.Passes(0).StagesList(5).Concentrate.NH3asNH3
            End If
            If Not m_Design.Passes(0).StagesList.Count < 5 Then
                CO2Conc5 = m_Design.Passes(0).StagesList(4).Concentrate.CO2
                NH3Conc5 = m_Design.Passes(0).StagesList(4).Concentrate.NH3asNH3
            End If
            If Not m_Design.Passes(0).StagesList.Count < 4 Then
                CO2Conc4 = m_Design.Passes(0).StagesList(3).Concentrate.CO2
                NH3Conc4 = m_Design.Passes(0).StagesList(3).Concentrate.NH3asNH3
            End If
            If Not m_Design.Passes(0).StagesList.Count < 3 Then
                CO2Conc3 = m_Design.Passes(0).StagesList(2).Concentrate.CO2
                NH3Conc3 = m_Design.Passes(0).StagesList(2).Concentrate.NH3asNH3
            End If
            If Not m_Design.Passes(0).StagesList.Count < 2 Then
                CO2Conc2 = m_Design.Passes(0).StagesList(1).Concentrate.CO2
                NH3Conc2 = m_Design.Passes(0).StagesList(1).Concentrate.NH3asNH3
            End If


            ' Fixed CO2 and NH3 rows follow the numbered ions, then the anions chosen on the
            ' design form.
            With dtIonData.Rows
                ' Example, with AddIonData appending one row per call: Nr is 19 when no cation was
                ' chosen. That is 8 rows, then ion 24, seven rows for ions 30 to 36, ion 45, and
                ' ions 49 and 50. With all three cations Nr is 22. This Add makes row Nr the CO2
                ' row.
                .Add()
                ' The label is the fixed literal "CO2", not an entry of IonsDataName.
                .Item(Nr).Item("IonName") = "CO2"
                ' Every value column of the CO2 row uses two decimals, raw, feed and permeate
                ' included, where the chosen-ion rows use three for those columns. For example,
                ' 5.678 becomes "5.68".
                .Item(Nr).Item("RawWaterValue") = ROStreams(RawWaterStreamNo).CO2.ToString("#0.00")
                .Item(Nr).Item("FeedWaterValue") = ROStreams(FeedWaterStreamNo).CO2.ToString("#0.00")
                .Item(Nr).Item("PermeateWaterValue") = ROStreams(PermeateWaterStreamNo).CO2.ToString("#0.00")
                ' In the CO2 and NH3 rows the first concentrate column always reads stage 0 of
                ' pass 0, whatever the pass count.
                .Item(Nr).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList(0).Concentrate.CO2.ToString("#0.00")
                ' With a single stage in pass 0, CO2Conc2 is still 0 here and prints as "0.00".
                .Item(Nr).Item("ConcentrateWaterValue2") = CO2Conc2.ToString("#0.00")
                .Item(Nr).Item("ConcentrateWaterValue3") = CO2Conc3.ToString("#0.00")
                .Item(Nr).Item("ConcentrateWaterValue4") = CO2Conc4.ToString("#0.00")
                .Item(Nr).Item("ConcentrateWaterValue5") = CO2Conc5.ToString("#0.00")
                .Item(Nr).Item("ConcentrateWaterValue6") = CO2Conc6.ToString("#0.00")

                .Item(Nr).Item("BlendedProduct") = ROStreams(BPStream).CO2.ToString("#0.00")
                .Item(Nr).Item("PostTreatment") = ROStreams(PTStream).CO2.ToString("#0.00")
                ' Degassed CO2 is read from DegassedStream in this row, unlike ions 45, 49 and 50,
                ' whose degassed value is a passed zero.
                .Item(Nr).Item("DegasserValue") = ROStreams(DegassedStream).CO2.ToString("#0.00")

                ' The CO2 and NH3 rows write no TDS columns and no pH for stages 2 to 6, so those
                ' cells stay empty. The first concentrate pH here comes from ConcWaterStreamNo
                ' rather than from the stage list.
                .Item(Nr).Item("RawWaterPh") = ROStreams(RawWaterStreamNo).PH
                .Item(Nr).Item("FeedWaterPh") = ROStreams(FeedWaterStreamNo).PH
                .Item(Nr).Item("PermeateWaterPh") = ROStreams(PermeateWaterStreamNo).PH
                ' ConcWaterStreamNo is read only here and in the same column of the NH3 row. Every
                ' other concentrate figure in the method comes from pass 0's stage list.
                .Item(Nr).Item("ConcentrateWaterPh1") = ROStreams(ConcWaterStreamNo).PH
                ' Cells are set by column name, so writing post-treated pH before blended pH has
                ' no effect on the result.
                .Item(Nr).Item("PostTreatmentPh") = ROStreams(PTStream).PH
                .Item(Nr).Item("BlendedProductPh") = ROStreams(BPStream).PH
                .Item(Nr).Item("DegasserPH") = ROStreams(DegassedStream).PH

                ' Nr is advanced after each fixed row, so the next Add and the writes that follow
                ' point at the new last row.
                Nr += 1

                ' Nr was advanced just before this Add, so it equals the index of the row appended
                ' now, the same way the CO2 row was placed.
                .Add()
                ' Like the CO2 row, this row's label is a fixed literal.
                .Item(Nr).Item("IonName") = "NH3"
                ' NH3asNH3 fills the raw, feed and permeate columns. Like the CO2 values, every
                ' NH3 value shows two decimals.
                .Item(Nr).Item("RawWaterValue") = ROStreams(RawWaterStreamNo).NH3asNH3.ToString("#0.00")
                .Item(Nr).Item("FeedWaterValue") = ROStreams(FeedWaterStreamNo).NH3asNH3.ToString("#0.00")
                .Item(Nr).Item("PermeateWaterValue") = ROStreams(PermeateWaterStreamNo).NH3asNH3.ToString("#0.00")
                .Item(Nr).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList(0).Concentrate.NH3asNH3.ToString("#0.00")
                ' NH3Conc2 to NH3Conc6 come from the stage checks shared with CO2, so the NH3 and
                ' CO2 rows have zeros in the same stage columns.
                .Item(Nr).Item("ConcentrateWaterValue2") = NH3Conc2.ToString("#0.00")
                .Item(Nr).Item("ConcentrateWaterValue3") = NH3Conc3.ToString("#0.00")
                .Item(Nr).Item("ConcentrateWaterValue4") = NH3Conc4.ToString("#0.00")
                .Item(Nr).Item("ConcentrateWaterValue5") = NH3Conc5.ToString("#0.00")
                .Item(Nr).Item("ConcentrateWaterValue6") = NH3Conc6.ToString("#0.00")

                .Item(Nr).Item("BlendedProduct") = ROStreams(BPStream).NH3asNH3.ToString("#0.00")
                .Item(Nr).Item("PostTreatment") = ROStreams(PTStream).NH3asNH3.ToString("#0.00")
                .Item(Nr).Item("DegasserValue") = ROStreams(DegassedStream).NH3asNH3.ToString("#0.00")

                ' The NH3 row repeats the CO2 row's pH columns, taken from the same streams.
                .Item(Nr).Item("RawWaterPh") = ROStreams(RawWaterStreamNo).PH
                .Item(Nr).Item("FeedWaterPh") = ROStreams(FeedWaterStreamNo).PH
                .Item(Nr).Item("PermeateWaterPh") = ROStreams(PermeateWaterStreamNo).PH
                .Item(Nr).Item("ConcentrateWaterPh1") = ROStreams(ConcWaterStreamNo).PH
                .Item(Nr).Item("PostTreatmentPh") = ROStreams(PTStream).PH
                .Item(Nr).Item("BlendedProductPh") = ROStreams(BPStream).PH
                .Item(Nr).Item("DegasserPH") = ROStreams(DegassedStream).PH


                ' Nr now equals the row count again, which is the index the first anion row will
                ' take.
                Nr += 1
                ' AnionNo1 keeps its default of 0 unless the first anion combo box has text, and
                ' it is read only inside that If.
                Dim AnionNo1 As Integer

                ' An empty combo box means no first anion was chosen. No row is added, and Nr
                ' stays where it is.
                If Not refDesForm.cmbAnion1.Text = "" Then
                    ' FindDynamicIon turns the displayed anion text into the Ion index used for
                    ' every value read in this row.
                    AnionNo1 = FindDynamicIon(refDesForm.cmbAnion1.Text)
                    .Add()
                    ' The anion row's label is the combo box text, as for the cations.
                    .Item(Nr).Item("IonName") = refDesForm.cmbAnion1.Text
                    ' Anion values use the same decimals as the cation rows. Among the directly
                    ' written rows, only CO2 and NH3 show two decimals for raw, feed and permeate.
                    .Item(Nr).Item("RawWaterValue") = ROStreams(RawWaterStreamNo).Ion(AnionNo1).ToString("#0.000")
                    .Item(Nr).Item("FeedWaterValue") = ROStreams(FeedWaterStreamNo).Ion(AnionNo1).ToString("#0.000")
                    .Item(Nr).Item("PermeateWaterValue") = ROStreams(PermeateWaterStreamNo).Ion(AnionNo1).ToString("#0.000")
                    If gPassCount.PassCount = 1 Then
                        ' The first concentrate column follows the same pass-count rule as the
                        ' cation rows.
                        .Item(Nr).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList(0).Concentrate.Ion(AnionNo1).ToString("#0.0")
                    Else
                        ' Example: with two passes and two stages in pass 0, this column and
                        ' ConcentrateWaterValue2 both read index 1.
                        .Item(Nr).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList.Last.Concentrate.Ion(AnionNo1).ToString("#0.0")
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 2 Then
                        .Item(Nr).Item("ConcentrateWaterValue2") = m_Design.Passes(0).StagesList(1).Concentrate.Ion(AnionNo1).ToString("#0.0")
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 3 Then
                        .Item(Nr).Item("ConcentrateWaterValue3") = m_Design.Passes(0).StagesList(2).Concentrate.Ion(AnionNo1).ToString("#0.0")
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 4 Then
                        .Item(Nr).Item("ConcentrateWaterValue4") = m_Design.Passes(0).StagesList(3).Concentrate.Ion(AnionNo1).ToString("#0.0")
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 5 Then
                        .Item(Nr).Item("ConcentrateWaterValue5") = m_Design.Passes(0).StagesList(4).Concentrate.Ion(AnionNo1).ToString("#0.0")
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(Nr).Item("ConcentrateWaterValue6") = m_Design.Passes(0).StagesList(5).Concentrate.Ion(AnionNo1).ToString("#0.0")

                    ' Blended, post-treated and degassed values use two decimals, as in the cation
                    ' rows.
                    .Item(Nr).Item("BlendedProduct") = ROStreams(BPStream).Ion(AnionNo1).ToString("#0.00")
                    .Item(Nr).Item("PostTreatment") = ROStreams(PTStream).Ion(AnionNo1).ToString("#0.00")
                    .Item(Nr).Item("DegasserValue") = ROStreams(DegassedStream).Ion(AnionNo1).ToString("#0.00")

                    ' The anion row's TDS and pH come from the same streams and use the same stage
                    ' choices as its values.
                    .Item(Nr).Item("RawWaterTDS") = ROStreams(RawWaterStreamNo).Tds
                    .Item(Nr).Item("FeedWaterTDS") = ROStreams(FeedWaterStreamNo).Tds
                    .Item(Nr).Item("PermeateWaterTDS") = ROStreams(PermeateWaterStreamNo).Tds
                    If gPassCount.PassCount = 1 Then
                        .Item(Nr).Item("ConcentrateWaterTDS1") = m_Design.Passes(0).StagesList(0).Concentrate.Tds
                    Else
                        .Item(Nr).Item("ConcentrateWaterTDS1") = m_Design.Passes(0).StagesList.Last.Concentrate.Tds
                    End If

                    If Not m_Design.Passes(0).StagesList.Count < 2 Then
                        .Item(Nr).Item("ConcentrateWaterTDS2") = m_Design.Passes(0).StagesList(1).Concentrate.Tds
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 3 Then
                        .Item(Nr).Item("ConcentrateWaterTDS3") = m_Design.Passes(0).StagesList(2).Concentrate.Tds
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 4 Then
                        .Item(Nr).Item("ConcentrateWaterTDS4") = m_Design.Passes(0).StagesList(3).Concentrate.Tds
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 5 Then
                        .Item(Nr).Item("ConcentrateWaterTDS5") = m_Design.Passes(0).StagesList(4).Concentrate.Tds
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(Nr).Item("ConcentrateWaterTDS6") = m_Design.Passes(0).StagesList(5).Concentrate.Tds

                    .Item(Nr).Item("BlendedProductTDS") = ROStreams(BPStream).Tds
                    .Item(Nr).Item("PostTreatmentTDS") = ROStreams(PTStream).Tds
                    .Item(Nr).Item("DegasserTDS") = ROStreams(DegassedStream).Tds

                    .Item(Nr).Item("RawWaterPh") = ROStreams(RawWaterStreamNo).PH
                    .Item(Nr).Item("FeedWaterPh") = ROStreams(FeedWaterStreamNo).PH
                    .Item(Nr).Item("PermeateWaterPh") = ROStreams(PermeateWaterStreamNo).PH

                    If gPassCount.PassCount = 1 Then
                        .Item(Nr).Item("ConcentrateWaterPh1") = m_Design.Passes(0).StagesList(0).Concentrate.PH
                    Else
                        .Item(Nr).Item("ConcentrateWaterPh1") = m_Design.Passes(0).StagesList.Last.Concentrate.PH
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 2 Then
                        .Item(Nr).Item("ConcentrateWaterPh2") = m_Design.Passes(0).StagesList(1).Concentrate.PH
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 3 Then
                        .Item(Nr).Item("ConcentrateWaterPh3") = m_Design.Passes(0).StagesList(2).Concentrate.PH
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 4 Then
                        .Item(Nr).Item("ConcentrateWaterPh4") = m_Design.Passes(0).StagesList(3).Concentrate.PH
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 5 Then
                        .Item(Nr).Item("ConcentrateWaterPh5") = m_Design.Passes(0).StagesList(4).Concentrate.PH
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(Nr).Item("ConcentrateWaterPh6") = m_Design.Passes(0).StagesList(5).Concentrate.PH

                    .Item(Nr).Item("BlendedProductPh") = ROStreams(BPStream).PH
                    .Item(Nr).Item("PostTreatmentPh") = ROStreams(PTStream).PH
                    .Item(Nr).Item("DegasserPH") = ROStreams(DegassedStream).PH
                    ' Nr moves on only when a row is appended. The second anion then lands on the
                    ' next free index whether or not the first anion is shown.
                    Nr += 1
                End If

            End With

            ' The second anion uses the same layout as the first, written at the current Nr.
            If Not refDesForm.cmbAnion2.Text = "" Then
                ' AnionNo2 is declared inside the If, so it exists only within this block.
                Dim AnionNo2 As Integer
                AnionNo2 = FindDynamicIon(refDesForm.cmbAnion2.Text)
                ' This inner With names the same collection as the outer one, so the bare members
                ' inside refer to dtIonData.Rows either way.
                With dtIonData.Rows
                    ' Example: with no cations and both anions chosen, CO2 is row 19, NH3 row 20,
                    ' the first anion row 21 and this row 22, for 23 rows in all. Without the
                    ' first anion, this row takes index 21.
                    .Add()
                    .Item(Nr).Item("IonName") = refDesForm.cmbAnion2.Text
                    .Item(Nr).Item("RawWaterValue") = ROStreams(RawWaterStreamNo).Ion(AnionNo2).ToString("#0.000")
                    .Item(Nr).Item("FeedWaterValue") = ROStreams(FeedWaterStreamNo).Ion(AnionNo2).ToString("#0.000")
                    .Item(Nr).Item("PermeateWaterValue") = ROStreams(PermeateWaterStreamNo).Ion(AnionNo2).ToString("#0.000")
                    If gPassCount.PassCount = 1 Then
                        .Item(Nr).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList(0).Concentrate.Ion(AnionNo2).ToString("#0.0")
                    Else
                        .Item(Nr).Item("ConcentrateWaterValue1") = m_Design.Passes(0).StagesList.Last.Concentrate.Ion(AnionNo2).ToString("#0.0")
                    End If

                    If Not m_Design.Passes(0).StagesList.Count < 2 Then
                        .Item(Nr).Item("ConcentrateWaterValue2") = m_Design.Passes(0).StagesList(1).Concentrate.Ion(AnionNo2).ToString("#0.0")
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 3 Then
                        .Item(Nr).Item("ConcentrateWaterValue3") = m_Design.Passes(0).StagesList(2).Concentrate.Ion(AnionNo2).ToString("#0.0")
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 4 Then
                        .Item(Nr).Item("ConcentrateWaterValue4") = m_Design.Passes(0).StagesList(3).Concentrate.Ion(AnionNo2).ToString("#0.0")
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 5 Then
                        .Item(Nr).Item("ConcentrateWaterValue5") = m_Design.Passes(0).StagesList(4).Concentrate.Ion(AnionNo2).ToString("#0.0")
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(Nr).Item("ConcentrateWaterValue6") = m_Design.Passes(0).StagesList(5).Concentrate.Ion(AnionNo2).ToString("#0.0")

                    .Item(Nr).Item("BlendedProduct") = ROStreams(BPStream).Ion(AnionNo2).ToString("#0.00")
                    .Item(Nr).Item("PostTreatment") = ROStreams(PTStream).Ion(AnionNo2).ToString("#0.00")
                    .Item(Nr).Item("DegasserValue") = ROStreams(DegassedStream).Ion(AnionNo2).ToString("#0.00")

                    .Item(Nr).Item("RawWaterTDS") = ROStreams(RawWaterStreamNo).Tds
                    .Item(Nr).Item("FeedWaterTDS") = ROStreams(FeedWaterStreamNo).Tds
                    .Item(Nr).Item("PermeateWaterTDS") = ROStreams(PermeateWaterStreamNo).Tds
                    If gPassCount.PassCount = 1 Then
                        .Item(Nr).Item("ConcentrateWaterTDS1") = m_Design.Passes(0).StagesList(0).Concentrate.Tds
                    Else
                        .Item(Nr).Item("ConcentrateWaterTDS1") = m_Design.Passes(0).StagesList.Last.Concentrate.Tds
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 2 Then
                        .Item(Nr).Item("ConcentrateWaterTDS2") = m_Design.Passes(0).StagesList(1).Concentrate.Tds
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 3 Then
                        .Item(Nr).Item("ConcentrateWaterTDS3") = m_Design.Passes(0).StagesList(2).Concentrate.Tds
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 4 Then
                        .Item(Nr).Item("ConcentrateWaterTDS4") = m_Design.Passes(0).StagesList(3).Concentrate.Tds
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 5 Then
                        .Item(Nr).Item("ConcentrateWaterTDS5") = m_Design.Passes(0).StagesList(4).Concentrate.Tds
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(Nr).Item("ConcentrateWaterTDS6") = m_Design.Passes(0).StagesList(5).Concentrate.Tds

                    .Item(Nr).Item("BlendedProductTDS") = ROStreams(BPStream).Tds
                    .Item(Nr).Item("PostTreatmentTDS") = ROStreams(PTStream).Tds
                    .Item(Nr).Item("DegasserTDS") = ROStreams(DegassedStream).Tds

                    .Item(Nr).Item("RawWaterPh") = ROStreams(RawWaterStreamNo).PH
                    .Item(Nr).Item("FeedWaterPh") = ROStreams(FeedWaterStreamNo).PH
                    .Item(Nr).Item("PermeateWaterPh") = ROStreams(PermeateWaterStreamNo).PH
                    If gPassCount.PassCount = 1 Then
                        .Item(Nr).Item("ConcentrateWaterPh1") = m_Design.Passes(0).StagesList(0).Concentrate.PH
                    Else
                        .Item(Nr).Item("ConcentrateWaterPh1") = m_Design.Passes(0).StagesList.Last.Concentrate.PH
                    End If

                    If Not m_Design.Passes(0).StagesList.Count < 2 Then
                        .Item(Nr).Item("ConcentrateWaterPh2") = m_Design.Passes(0).StagesList(1).Concentrate.PH
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 3 Then
                        .Item(Nr).Item("ConcentrateWaterPh3") = m_Design.Passes(0).StagesList(2).Concentrate.PH
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 4 Then
                        .Item(Nr).Item("ConcentrateWaterPh4") = m_Design.Passes(0).StagesList(3).Concentrate.PH
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 5 Then
                        .Item(Nr).Item("ConcentrateWaterPh5") = m_Design.Passes(0).StagesList(4).Concentrate.PH
                    End If
                    If Not m_Design.Passes(0).StagesList.Count < 6 Then .Item(Nr).Item("ConcentrateWaterPh6") = m_Design.Passes(0).StagesList(5).Concentrate.PH

                    .Item(Nr).Item("BlendedProductPh") = ROStreams(BPStream).PH
                    .Item(Nr).Item("PostTreatmentPh") = ROStreams(PTStream).PH
                    .Item(Nr).Item("DegasserPH") = ROStreams(DegassedStream).PH
                    ' After this, Nr equals dtIonData.Rows.Count, the same state the first anion
                    ' block leaves when it adds a row.
                    Nr += 1
                End With
            End If

        End With

    End Sub

#End Region

End Class
