''' <summary>
''' Writes a one-order XML file into a fresh temp folder, makes that folder the current directory
''' and drives Form1 through its named controls. Each click of the start button must list the root's
''' inner XML in chunks no longer than the buffer size and show the whole of it in the text output,
''' with the second click's list replacing the first.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub StartReadingListsEachChunkOfTheRootAndReplacesTheLastOutput()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllText(IO.Path.Combine(folder, "data.xml"),
            "<?xml version=""1.0""?>" & vbLf & "<orders><order id=""1"">Pen</order></orders>")
        Environment.CurrentDirectory = folder

        Using form As New Form1
            form.Show()
            ' Controls are looked up by name among the form's top-level controls, so a renamed or
            ' nested control would come back as Nothing.
            Dim bufferSize = CType(form.Controls("BufferSize"), NumericUpDown)
            Dim startReading = CType(form.Controls("ButtonStartReading"), Button)
            Dim chunks = CType(form.Controls("OutputWindow"), ListBox).Items

            ' The 25 inner characters split as 10, 10 and 5.
            bufferSize.Value = 10
            startReading.PerformClick()
            ' The loop's last read, at the end of the root, lists an empty chunk.
            Assert.Equal({"<order id=", """1"">Pen</o", "rder>", ""}, chunks.Cast(Of String)())
            Assert.Equal("<order id=""1"">Pen</order>", form.Controls("TextOutput").Text)

            ' Now they split as 7, 7, 7 and 4, again followed by the empty final read.
            bufferSize.Value = 7
            startReading.PerformClick()
            Assert.Equal({"<order ", "id=""1"">", "Pen</or", "der>", ""}, chunks.Cast(Of String)())
            Assert.Equal("<order id=""1"">Pen</order>", form.Controls("TextOutput").Text)
        End Using
    End Sub

End Class
