Imports Xunit
Imports ImsdDatabase

Namespace ImsdDatabaseTests

    ''' <summary>
    ''' clsDatabase over the data files shipped in GalsaVik/src/Data, copied to a temporary
    ''' folder so that custom elements are written there.
    ''' </summary>
    Public Class DatabaseTests
        Implements IDisposable

        ''' <summary>
        ''' Each test instance gets its own folder, so copied files can be changed or deleted
        ''' freely; Dispose removes it with all its contents.
        ''' </summary>
        Private ReadOnly m_Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())

        Public Sub New()
            ' The shipped data is reached three folders up from the test output folder, so this
            ' depends on the build output layout.
            Dim shipped As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "GalsaVik", "src", "Data")
            IO.Directory.CreateDirectory(m_Folder)
            For Each f As String In IO.Directory.GetFiles(shipped)
                ' File.Copy without overwrite would throw on an existing target, but the folder
                ' was just made and is empty.
                IO.File.Copy(f, IO.Path.Combine(m_Folder, IO.Path.GetFileName(f)))
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            IO.Directory.Delete(m_Folder, True)
        End Sub

        <Fact>
        Public Sub IonsGiveMolecularWeightAndSignedValenceByIndex()
            Dim data As New clsDatabase(m_Folder)
            Assert.Equal("Ca", data.IonsDataName(0))
            ' Ion 0 is Ca. Column 4 gives its molecular weight to 3 decimals, and column 3 gives
            ' the signed valence: +2 for ion 0 and −1 for ion 33.
            Assert.Equal(40.078F, data.IonsData(0, 4), 3)
            Assert.Equal(2.0F, data.IonsData(0, 3))
            Assert.Equal(-1.0F, data.IonsData(33, 3))
            Assert.Equal(48.03F, data.IonsData(32, 5), 2)
        End Sub

        <Fact>
        Public Sub ElementsAreFoundByIdAndByName()
            Dim data As New clsDatabase(m_Folder)
            Assert.Equal("GEN-BW8040-400", data.ElementList.ElementDataByID(102).Ename)
            ' The name lookup ignores case and surrounding spaces: " gen-bw8040-400 " finds id
            ' 102.
            Assert.Equal(102, data.ElementList.ElementDataByName(" gen-bw8040-400 ").id)
        End Sub

        <Fact>
        Public Sub CustomElementIsKeptUnderANewNameAndReloads()
            Dim data As New clsDatabase(m_Folder)
            Dim custom As New clsElements
            ' The copy of element 102 gets nprod 9000, so the custom element can be told from the
            ' original after reloading.
            custom.CopyData(data.ElementList.ElementDataByID(102))
            custom.nprod = 9000

            Assert.True(data.AddCustomElement(custom))

            ' A new clsDatabase over the same folder reads the files again, so finding the element
            ' proves it was written to disk.
            Dim reloaded As New clsDatabase(m_Folder)
            Dim found As clsElements = reloaded.ElementList.ElementDataByName("GEN-BW8040-400S")
            Assert.Equal(9000, found.nprod)
            ' The custom element is stored under the original name with S added. Its id is above
            ' 100000 and also serves as its cus_identifier, and element 102 keeps its own 10500.
            Assert.True(found.id > 100000)
            Assert.Equal(found.id.ToString, found.cus_identifier)
            Assert.Equal(10500, reloaded.ElementList.ElementDataByID(102).nprod)
        End Sub

        <Fact>
        Public Sub ElementsSavedOverALongerFileReloadOnlyTheSavedOnes()
            Dim file As String = IO.Path.Combine(m_Folder, clsDatabase.ELEMENTS_FILE)
            Dim list As New clsElementsFileList
            list.Load(file, False)
            ' Only the first record is kept and saved over the longer file. Reloading must give id
            ' 101 alone, with no records left from the old file's tail.
            list.Records.RemoveRange(1, list.Records.Count - 1)
            Assert.True(list.Save(file))

            Dim reloaded As New clsElementsFileList
            reloaded.Load(file, False)
            Assert.Equal({101}, reloaded.Records.Select(Function(e) e.id))
        End Sub

        <Fact>
        Public Sub WaterTypeOneLeavesOutAnElementMadeOnlyForWaterTypeEleven()
            Dim list As New clsROElements
            ' water_type_app is a comma list. The entry "11," must not count as water type 1, even
            ' though its text starts with 1.
            list.AddRecord(New clsElements With {.id = 1, .water_type_app = "1,2,3,4,", .cus_identifier = "0"})
            list.AddRecord(New clsElements With {.id = 2, .water_type_app = "11,", .cus_identifier = "0"})
            Assert.Equal({1}, list.ElementDataByWaterType(1).Select(Function(e) e.id))
        End Sub

        <Fact>
        Public Sub LevelFiveSeesTheElementsOfLevelFour()
            Dim data As New clsDatabase(m_Folder)
            ' After filtering with 5 as the first argument, element 102 must still be found.
            data.FilterElementsOnLanguagAndProgramLevel(5, 1, 0)
            Assert.NotNull(data.ElementList.ElementDataByID(102))
        End Sub

        ' Design limits are read in American units, per water type and level; above 4 reads 4.
        <Fact>
        Public Sub LimitsFileGivesTheDesignLimitsByWaterTypeAndLevel()
            Dim limits As New ImsdObjects.clsListLimits
            limits.LoadData(IO.Path.Combine(m_Folder, "Limits.dat"))
            ' Water type 1 reads 18 gfd at level 5 and 22 at level 1. Per the comment above, any
            ' level past 4 reads level 4's limit.
            Assert.Equal(18.0F, limits.GetValue("system_avg_flux", 1, 5, "gfd"))
            Assert.Equal(22.0F, limits.GetValue("system_avg_flux", 1, 1, "gfd"))
            Assert.Equal(65.0F, limits.GetValue("Calc_Feed_Flow_Conservative_8", 6, 4, "gpm"))
        End Sub

        <Fact>
        Public Sub AMissingDataFileThrowsFileNotFound()
            IO.File.Delete(IO.Path.Combine(m_Folder, clsDatabase.ELEMENTS_FILE))
            ' A missing elements file stops the constructor with FileNotFoundException, whose
            ' FileName ends in that file's name.
            Dim ex = Assert.Throws(Of IO.FileNotFoundException)(Function() New clsDatabase(m_Folder))
            Assert.EndsWith(clsDatabase.ELEMENTS_FILE, ex.FileName)
        End Sub

    End Class

End Namespace
