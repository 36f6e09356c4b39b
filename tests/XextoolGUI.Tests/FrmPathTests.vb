Public Class FrmPathTests

    <Fact>
    Public Sub Load_ShowsTheTextsOfTheShippedLanguageFile()
        Using window As New frmPath()
            window.Show()

            Assert.Equal("Bounding Path", window.Text)
            Assert.Equal({"Bounding path:", "Write", "Open XEX", "Save as", "Writes the bounding path into the XEX file", "Help", "Info", "Clear", "Empties the log, the output and the input", "Help"},
                         {window.Label2.Text, window.Label3.Text, window.Label4.Text, window.Label5.Text, window.Label6.Text,
                          window.HelpToolStripMenuItem.Text, window.InfoToolStripMenuItem.Text, window.ClearToolStripMenuItem.Text,
                          window.ClearToolStripMenuItem.ToolTipText, window.ToolStripDropDownButton1.Text})
        End Using
    End Sub

    <Fact>
    Public Sub OpenAndSave_PutTheChosenFilesIntoTheirBoxes()
        Dim input As String = IO.Path.GetTempFileName()
        Dim output As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xex")
        Using window As New frmPath()
            window.Show()

            ChooseFile("Open", "Open", input)
            window.cmdopenxex.PerformClick()
            ChooseFile("Save As", "Save", output)
            window.cmdsave.PerformClick()

            Assert.Equal(input, window.cmdsearchxexBox.Text)
            Assert.Equal(output, window.cmdsavexex.Text)
        End Using
        IO.File.Delete(input)
    End Sub

    <Fact>
    Public Sub Clear_EmptiesTheBoxesAndResetsTheBoundingPath()
        Using window As New frmPath()
            window.Show()
            window.xextoolLogBox.Text = "log"
            window.cmdBoundingPath.Text = "\Device\Flash\a.xex"
            window.cmdsavexex.Text = "out.xex"
            window.cmdsearchxexBox.Text = "in.xex"

            window.ClearToolStripMenuItem.PerformClick()

            Assert.Equal({"", "\", "", ""}, {window.xextoolLogBox.Text, window.cmdBoundingPath.Text, window.cmdsavexex.Text, window.cmdsearchxexBox.Text})
        End Using
    End Sub

    <Fact>
    Public Sub Info_OpensTheInfoWindowAgainAfterItWasClosed()
        Using window As New frmPath()
            window.Show()

            window.InfoToolStripMenuItem.PerformClick()
            Dim first As frmInfo = Application.OpenForms.OfType(Of frmInfo)().Single()
            first.Close()
            window.InfoToolStripMenuItem.PerformClick()
            Dim second As frmInfo = Application.OpenForms.OfType(Of frmInfo)().Single()

            Assert.NotSame(first, second)
            Assert.True(second.Visible)
            second.Close()
        End Using
    End Sub

End Class
