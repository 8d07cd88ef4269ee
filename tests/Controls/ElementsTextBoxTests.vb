Imports Xunit
Imports ImsdDatabase
Imports TorroNex

Namespace ControlsTests

    Public Class ElementsTextBoxTests

        ''' <summary>
        ''' A clsDatabase over element files written in a new folder, as the program reads them.
        ''' </summary>
        Private Shared Function NewDatabase() As clsDatabase
            ' Each call makes its own folder named by a new GUID under the temp path, so the two
            ' tests never share element files.
            Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
            IO.Directory.CreateDirectory(folder)
            ' Both files are created so that clsDatabase finds them in the folder. The elements
            ' file is written over by list.Save below.
            IO.File.WriteAllBytes(IO.Path.Combine(folder, clsDatabase.IONS_FILE), BitConverter.GetBytes(1))
            IO.File.WriteAllBytes(IO.Path.Combine(folder, clsDatabase.ELEMENTS_FILE), BitConverter.GetBytes(1))
            Dim list As New clsElementsFileList
            For id As Integer = 1 To 4
                Dim el As New clsElements
                ' Every writable String property is set to "" first, so no string field is Nothing
                ' when the record is saved.
                For Each p In GetType(clsElements).GetProperties()
                    If p.PropertyType Is GetType(String) AndAlso p.CanWrite Then p.SetValue(el, "")
                Next
                el.id = id
                el.Ename = "EL-" & id
                ' Ids 1 to 4 get names EL-1 to EL-4 and custom ids C1 to C4. For example, C3 leads
                ' to id 3, whose name is EL-3.
                el.cus_identifier = "C" & id
                list.AddRecord(el)
            Next
            list.Save(IO.Path.Combine(folder, clsDatabase.ELEMENTS_FILE))
            Return New clsDatabase(folder)
        End Function

        <Fact>
        Public Sub TakesElementsByIdAndByCustomIdAndShowsTheName()
            Dim box As New imsElementsTextBox With {.ImsdData = NewDatabase()}
            box.AddElement(2)
            Assert.Equal("EL-2", box.Text)
            box.AddElementByCustomId("C3")
            ' Single shows that the add by custom id replaced element 2 in the list rather than
            ' joining it.
            Assert.Equal(3, box.ElementsList.Single.id)
            Assert.Equal("EL-3", box.ElementName)
            ' An element the data lacks stays as Nothing for the caller's "not present" message.
            box.AddElement(99)
            Assert.Null(box.ElementsList.Single)
            Assert.Equal("", box.ElementName)
        End Sub

        <Fact>
        Public Sub AHybridStageRefusesMoreDifferentElementsThanMaxDiffElements()
            Dim box As New imsElementsTextBox With {.ImsdData = NewDatabase(), .MaxDiffElements = 2}
            ' With MaxDiffElements 2, ids 1 and 2 are taken and 3 is refused as a third different
            ' element. The second 1 is taken because it is already present, giving 1, 2, 1.
            For Each id In {1, 2, 3, 1}
                box.AddElement(id, False)
            Next
            Assert.Equal({1, 2, 1}, box.ElementsList.Select(Function(el) el.id))
            Assert.Equal("<Hybrid>", box.ElementName)
        End Sub

    End Class

End Namespace
