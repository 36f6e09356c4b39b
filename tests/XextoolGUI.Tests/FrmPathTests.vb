''' <summary>
''' Drives a real frmPath window by setting its boxes and clicking its controls, then checks the
''' boxes, the log and the files on disk. Modal file dialogs are answered through Dialogs, whose
''' timer has to be armed before the click that opens the dialog. The Write button runs xextool, and
''' its lines reach the log after the click has returned. WaitForLog and WaitUntil therefore pump
''' messages until the expected text shows up.
''' </summary>
Public Class FrmPathTests

    <Fact>
    Public Sub Load_ShowsTheTextsOfTheShippedLanguageFile()
        Using window As New frmPath()
            window.Show()

            Assert.Equal("Bounding Path", window.Text)
            ' The expected texts and the controls are paired by position, so both lists must keep
            ' the same order.
            Assert.Equal({"Bounding path:", "Write", "Open XEX", "Save as", "Writes the bounding path into the XEX file", "Help", "Info", "Clear", "Empties the log, the output and the input", "Help"},
                         {window.Label2.Text, window.Label3.Text, window.Label4.Text, window.Label5.Text, window.Label6.Text,
                          window.HelpToolStripMenuItem.Text, window.InfoToolStripMenuItem.Text, window.ClearToolStripMenuItem.Text,
                          window.ClearToolStripMenuItem.ToolTipText, window.ToolStripDropDownButton1.Text})
        End Using
    End Sub

    <Fact>
    Public Sub OpenAndSave_PutTheChosenFilesIntoTheirBoxes()
        Dim input As String = IO.Path.GetTempFileName()
        ' A GUID name gives the Save As dialog a file name that no other file has.
        Dim output As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xex")
        Using window As New frmPath()
            window.Show()

            ' PerformClick blocks until the modal dialog closes, so the answer is queued first and
            ' a timer tick inside the dialog's loop fills it in.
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
    Public Sub Write_RunsXextoolWithTheBoundingPathAsTypedAndLogsItsLines()
        Dim input As String = IO.Path.GetTempFileName()
        ' Three known bytes let the copy be compared byte for byte at the end.
        IO.File.WriteAllBytes(input, {1, 2, 3})
        Dim output As String = input & ".out"
        Using window As New frmPath()
            window.Show()
            ' The space in the path checks that the path arrives as one argument, as the assert on
            ' the whole line followed by a newline shows.
            window.cmdBoundingPath.Text = "\Device\Flash\my game.xex"
            window.cmdsearchxexBox.Text = input
            window.cmdsavexex.Text = output

            window.cmdcreate.PerformClick()
            ' xextool prints "Wrote" last, so once it appears every earlier line is already in the
            ' log.
            Dim log As String = WaitForLog(window, "Wrote ")

            Assert.StartsWith("Starting xextool...", log)
            Assert.Contains("Bounding path: \Device\Flash\my game.xex" & Environment.NewLine, log)
            Assert.Equal(New Byte() {1, 2, 3}, IO.File.ReadAllBytes(output))
        End Using
        IO.File.Delete(input)
        IO.File.Delete(output)
    End Sub

    <Fact>
    Public Sub Write_WithoutInput_LogsTheErrorOfXextool()
        Using window As New frmPath()
            window.Show()
            ' Without an input, xextool returns 1 before it writes, so never.xex is not created.
            window.cmdsavexex.Text = IO.Path.Combine(IO.Path.GetTempPath(), "never.xex")

            window.cmdcreate.PerformClick()

            Assert.Contains("Error: no input file given", WaitForLog(window, "Error"))
        End Using
    End Sub

    <Fact>
    Public Sub Write_ThenClosingTheWindow_DropsTheLinesThatStillCome()
        Dim input As String = IO.Path.GetTempFileName()
        Dim output As String = input & ".out"
        Using window As New frmPath()
            window.Show()
            window.cmdsearchxexBox.Text = input
            window.cmdsavexex.Text = output

            ' The window is disposed right after the click, while xextool is still running.
            window.cmdcreate.PerformClick()
        End Using
        'xextool prints its lines before it writes the output; a line that reached the closed
        'window would end this test run.
        WaitUntil(Function() IO.File.Exists(output))
        ' After the output exists, xextool still prints its "Wrote" line, and the pause gives that
        ' line time to arrive at the disposed window.
        Threading.Thread.Sleep(500)

        Assert.True(IO.File.Exists(output))
        IO.File.Delete(input)
        IO.File.Delete(output)
    End Sub

    'Waits until the log holds the text and returns the log.
    Private Shared Function WaitForLog(ByVal window As frmPath, ByVal text As String) As String
        ' If the text never comes, this returns after the timeout, so the asserts fail on the log
        ' instead of hanging.
        WaitUntil(Function() window.xextoolLogBox.Text.Contains(text))
        Return window.xextoolLogBox.Text
    End Function

    'Pumps the messages until the condition holds, for at most ten seconds.
    Private Shared Sub WaitUntil(ByVal done As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(10)
        While Not done() AndAlso Date.Now < until
            ' The test holds the UI thread, so DoEvents is what lets the window handle queued
            ' messages such as log updates.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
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

            ' Clear resets the bounding path to "\" but empties the three other boxes.
            Assert.Equal({"", "\", "", ""}, {window.xextoolLogBox.Text, window.cmdBoundingPath.Text, window.cmdsavexex.Text, window.cmdsearchxexBox.Text})
        End Using
    End Sub

    <Fact>
    Public Sub Info_OpensTheInfoWindowAgainAfterItWasClosed()
        Using window As New frmPath()
            window.Show()

            window.InfoToolStripMenuItem.PerformClick()
            ' Single fails if no info window opened or if more than one is open.
            Dim first As frmInfo = Application.OpenForms.OfType(Of frmInfo)().Single()
            first.Close()
            window.InfoToolStripMenuItem.PerformClick()
            Dim second As frmInfo = Application.OpenForms.OfType(Of frmInfo)().Single()

            ' A second click after closing must open a fresh window and not hand back the closed
            ' one.
            Assert.NotSame(first, second)
            Assert.True(second.Visible)
            second.Close()
        End Using
    End Sub

End Class
