Public Class frmPath

    Private Sub frmPath_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim XexBoundingML As New MultiLanguage()
        XexBoundingML.setFile("ml_xexgui.lng", True)
        Label2.Text = XexBoundingML.getML("1103")
        Label3.Text = XexBoundingML.getML("1102")
        Label4.Text = XexBoundingML.getML("1086")
        Label5.Text = XexBoundingML.getML("1013")
        Label6.Text = XexBoundingML.getML("1085")
        HelpToolStripMenuItem.Text = XexBoundingML.getML("1032")
        InfoToolStripMenuItem.Text = XexBoundingML.getML("1035")
        ClearToolStripMenuItem.Text = XexBoundingML.getML("1015")
        ClearToolStripMenuItem.ToolTipText = XexBoundingML.getML("1016")
        ToolStripDropDownButton1.Text = XexBoundingML.getML("1032")

    End Sub

    Public Delegate Sub UpdateTextBoxTextDelegate(ByVal text As String)

    Private Sub UpdateTextBoxText(ByVal text As String)
        ' CheckBox1 starts checked and hidden, so each output line is appended. If it were
        ' unchecked, the box would show only the latest line.
        If CheckBox1.Checked Then
            xextoolLogBox.AppendText(Environment.NewLine)
            xextoolLogBox.AppendText(text & Environment.NewLine)
            Return
        End If
        xextoolLogBox.Text = text
    End Sub

    Private Sub ProcessOutputDataReceived(sender As Object, e As DataReceivedEventArgs)
        If Not String.IsNullOrEmpty(e.Data) Then
            ' OutputDataReceived is raised off the UI thread, so the log box is updated through
            ' Invoke. Null marks the end of output and is skipped along with empty lines. Lines
            ' that come after the window is closed have no log box left and are dropped.
            Try
                Invoke(New UpdateTextBoxTextDelegate(AddressOf UpdateTextBoxText), e.Data)
            Catch ex As InvalidOperationException When Not IsHandleCreated
            End Try
        End If
    End Sub


    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click

    End Sub

    Private Sub InfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfoToolStripMenuItem.Click
        frmInfo.Show()
    End Sub

    Private Sub ClearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearToolStripMenuItem.Click
        xextoolLogBox.Text = ""
        cmdBoundingPath.Text = "\"
        cmdsavexex.Text = ""
        cmdsearchxexBox.Text = ""
    End Sub

    Private Sub cmdopenxex_Click(sender As Object, e As EventArgs) Handles cmdopenxex.Click
        OpenFileDialog1.ShowDialog()
        cmdsearchxexBox.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub cmdsave_Click(sender As Object, e As EventArgs) Handles cmdsave.Click
        SaveFileDialog1.ShowDialog()
        cmdsavexex.Text = SaveFileDialog1.FileName
    End Sub

    Private Sub cmdcreate_Click(sender As Object, e As EventArgs) Handles cmdcreate.Click

        'Language Support
        Dim cmdcreateclickmulang As New MultiLanguage()
        cmdcreateclickmulang.setFile("ml_xexgui.lng", True)

        xextoolLogBox.Text = ""
        xextoolLogBox.Text = cmdcreateclickmulang.getML("1094")


        Dim xextoolprocs As New Process()
        AddHandler xextoolprocs.OutputDataReceived, New DataReceivedEventHandler(AddressOf ProcessOutputDataReceived)
        xextoolprocs.StartInfo.FileName = "xextool.exe"
        ' With path \Device\Flash\a.xex, output C:\o.xex and input C:\i.xex this gives
        ' -a"\Device\Flash\a.xex" -o "C:\o.xex" "C:\i.xex". The path is quoted like the files, so
        ' it passes as one argument with its spaces and backslashes; backslashes at its end are
        ' doubled, so that the default path \ gives -a"\\" and does not escape the closing quote.
        xextoolprocs.StartInfo.Arguments = " -a""" & System.Text.RegularExpressions.Regex.Replace(cmdBoundingPath.Text, "\\+$", "$0$0") & """ " & "-o" & " """ & cmdsavexex.Text & """ """ & cmdsearchxexBox.Text & """"
        ' Output redirection requires shell execute to be off.
        xextoolprocs.StartInfo.UseShellExecute = False
        xextoolprocs.StartInfo.RedirectStandardOutput = True
        xextoolprocs.StartInfo.CreateNoWindow = True
        xextoolprocs.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        xextoolprocs.Start()
        ' Reading can begin only after Start. The click returns without waiting, and lines keep
        ' arriving through the handler.
        xextoolprocs.BeginOutputReadLine()
        xextoolprocs = Nothing

    End Sub

   
End Class
