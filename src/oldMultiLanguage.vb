''' <summary>
''' Provides MultiLanguage Support to GUI Applications.
''' </summary>
''' <remarks></remarks>
Public Class MultiLanguage
    Dim gLangFile As String = ""
    Dim gLang As String = ""


    ''' <summary>
    ''' The form, combo box and file path are fields so that button_Click can reach what
    ''' formLangSelect set up.
    ''' </summary>
    Dim form As Form
    Dim combo As ComboBox
    Dim tempLangFile As String = ""


    ''' <summary>
    ''' Gets the Saved Language from the LangFile.
    ''' </summary>
    ''' <param name="sFile">The File, if you want to Read from this.</param>
    ''' <returns>Returns the Language as String.</returns>
    ''' <remarks></remarks>
    Public Function getSavedLang(Optional ByVal sFile As String = "") As String
        Dim l As String()
        If sFile = "" Then
            l = IO.File.ReadAllLines(gLangFile, System.Text.Encoding.UTF8)
        Else
            l = IO.File.ReadAllLines(sFile, System.Text.Encoding.UTF8)
        End If

        Return l(0)
    End Function

    ''' <summary>
    ''' Lists the Languages the Language-File can Provide.
    ''' </summary>
    ''' <param name="sFile">The File, which Languages you want to know.</param>
    ''' <returns>Returns the Languages.</returns>
    ''' <remarks></remarks>
    Public Function getLangs(ByVal sFile As String) As List(Of String)
        Dim Return_List As New List(Of String)

        ' When the file is empty, the list holds the single entry "Error".
        If getLangCount(sFile) <= 0 Then
            Return_List.Add("Error")
            Return Return_List
        End If

        Dim l As String()
        l = IO.File.ReadAllLines(sFile, System.Text.Encoding.UTF8)

        For i As Integer = 0 To UBound(l)
            ' A header line is ";[" followed by the name. Anything from "//" onward is dropped, so
            ' ";[English//note" lists as "English".
            If l(i).StartsWith(";[") Then
                l(i) = l(i).Substring(2)
                Dim d As Integer = l(i).IndexOf("//")
                If d <> -1 Then l(i) = l(i).Substring(0, d)
                Return_List.Add(l(i))
            End If
        Next

        Return Return_List

    End Function

    ''' <summary>
    ''' Sets the Language.
    ''' </summary>
    ''' <param name="sLang">The Language which should be set.</param>
    ''' <returns>Returns an Integer.</returns>
    ''' <remarks></remarks>
    Public Function setLang(ByVal sLang As String)
        gLang = sLang
        Return 1
    End Function

    ''' <summary>
    ''' Sets the LangFile.
    ''' </summary>
    ''' <param name="sFile">The LangFile.</param>
    ''' <param name="bSetSavedLang">Optional: Will set the Language to the Langfile-default.</param>
    ''' <returns>Returns an Integer.</returns>
    ''' <remarks></remarks>
    Public Function setFile(ByVal sFile As String, Optional ByVal bSetSavedLang As Boolean = False)
        gLangFile = sFile
        If bSetSavedLang Then gLang = getSavedLang(sFile)
        Return 1
    End Function

    ''' <summary>
    ''' Gets the Expression for a defined Language
    ''' </summary>
    ''' <param name="sExpression">An expression, e.g. For The 1. Button</param>
    ''' <param name="sVariables">Optional: Array, which provides values to replace %var in the Expression. Note: If you have 2x%var in line, you must add 2 values.</param>
    ''' <returns>Returns a String.</returns>
    ''' <remarks></remarks>
    Public Function getML(ByVal sExpression As String, ByVal ParamArray sVariables() As String) As String

        Try
            If gLang = "" Then Return "Error"
            If gLangFile = "" Then Return "Error"

            'Open File
            Dim lines As String()
            lines = IO.File.ReadAllLines(gLangFile)
            Dim OpenLine As Integer = -1

            'Look for Correct Lang
            ' The header must name the language whole, as getLangs lists it, so that "English"
            ' does not open a later ";[English (UK)" section.
            For i As Integer = 1 To UBound(lines)
                If lines(i) = ";[" & gLang OrElse lines(i).StartsWith(";[" & gLang & "//") Then OpenLine = i
            Next

            If OpenLine = -1 Then Return "Error1"

            'Lets the Magic work
            For i As Integer = OpenLine + 1 To UBound(lines)
                ' A line ending in "];" closes the section. If the key is not found before it, the
                ' result is "Error2". The other codes are: "Error" for no language or file set,
                ' "Error1" for no section, "Error3" for end of file, and "Error4" for any
                ' exception.
                If lines(i).EndsWith("];") Then Return "Error2"

                If lines(i).StartsWith("//") = False Then
                    ' All of the line after the first "=" is used. For example, "btn1 = Save = now"
                    ' yields "Save = now".
                    Dim expr As String() = Split(lines(i), "=", 2)

                    If Trim(expr(0)) = Trim(sExpression) Then
                        Dim d As Integer = expr(1).IndexOf("//")
                        If d <> -1 Then expr(1) = expr(1).Substring(0, d)

                        expr(1) = expr(1).Replace("%n", vbNewLine)

                        ' Placeholders are filled after the "//" cut and the %n conversion, so an
                        ' inserted value keeps its "//" and "%n".
                        If UBound(sVariables) >= 0 Then
                            expr(1) = replaceParameters(sVariables, expr(1))
                        End If
                        Return Trim(expr(1))
                    End If

                End If
            Next

            Return "Error3"
        Catch
            Return "Error4"
        End Try
    End Function

    ''' <summary>
    ''' Gets the Language Count from the LangFile or simply the given one.
    ''' </summary>
    ''' <param name="sFile">The File, you want to Scan.</param>
    ''' <returns>Returns an Integer.</returns>
    ''' <remarks></remarks>
    Public Function getLangCount(Optional ByVal sFile As String = "") As Integer
        Dim counter As Integer, fPos As Integer
        Dim DataStr As String = ""

        If sFile = "" Then
            DataStr = IO.File.ReadAllText(gLangFile)
        Else
            DataStr = IO.File.ReadAllText(sFile)
        End If

        If DataStr = "" Then Return (-1)

        counter = 0
        fPos = -1
        For scanCounter As Integer = 0 To 1000
            ' The search starts at index 0, and each ";[" counts as one section, so two headers
            ' after the first line give 2. Only an empty file returns -1.
            fPos = DataStr.IndexOf(";[", fPos + 1)
            If fPos = -1 Then Exit For
            counter += 1
        Next

        Return counter
    End Function


    ''' <summary>
    ''' Gets the Amount of Variables to Replace in String from a LangString.
    ''' </summary>
    ''' <param name="data">The String where you want to Scan for Variables.</param>
    ''' <returns>Returns an Integer, which shows, how many Variables can you include.</returns>
    ''' <remarks></remarks>
    Public Function getVarCount(ByVal data As String) As Integer
        Dim counter As Integer = 0
        Dim fPos As Integer = 0

        For counter1 As Integer = 0 To Len(data)
            fPos = data.IndexOf("%var", fPos + 1)
            If fPos = -1 Then Exit For
            counter += 1
        Next

        Return counter
    End Function

    'Replaces %var1 to %var20 with any given Parameter.
    Private Function replaceParameters(ByVal values As String(), ByVal data As String) As String
        data = data.Insert(0, " ")

        ' The number of values must equal the number of placeholders. Otherwise the text "Error"
        ' is returned in place of the translation.
        If UBound(values) + 1 = getVarCount(data) Then
            'passt
            Dim fPos As Integer
            ' Placeholders are filled strictly left to right in argument order, and only the four
            ' characters "%var" are replaced each time.
            For i As Integer = 0 To getVarCount(data) - 1
                fPos = data.IndexOf("%var")
                data = data.Remove(fPos, 4)
                data = data.Insert(fPos, values(i))
            Next
            data = data.Remove(0, 1)
            Return data
        Else
            'passt nicht
            Return ("Error")
        End If
    End Function


    ''' <summary>
    ''' A simple Form Module to select your Language.
    ''' </summary>
    ''' <param name="sFile">The LangFile from which !you want to display the values.</param>
    ''' <remarks></remarks>
    Public Sub formLangSelect(ByVal sFile As String)
        If sFile <> "" Then
            tempLangFile = sFile
            ' Each call builds a new dialog, so a second call does not add the label, button and
            ' languages again or widen the combo box once more.
            form = New Form
            combo = New ComboBox

            With form
                .Text = "Select Your Language"
                .FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
                .Size = New Size(230, 115)
            End With

            Dim lbl As New Label
            Dim btn As New Button

            With combo
                .Location = New Point(70, 20)
                .Width += 10
            End With

            With lbl
                .Text = "Language"
                .Location = New Point(8, 20)
            End With

            With btn
                .Text = "OK"
                ' Aligns the right edge of the button with the right edge of the combo box.
                .Location = New Point(combo.Location.X + combo.Width - btn.Width, 50)
            End With

            form.Controls.Add(combo)
            form.Controls.Add(lbl)
            form.Controls.Add(btn)

            Dim langList As List(Of String) = getLangs(sFile)
            combo.Text = "Select your Language"
            For i As Integer = 0 To langList.Count - 1
                combo.Items.Add(langList(i))
            Next

            AddHandler btn.Click, AddressOf button_Click

            form.ShowDialog()
        End If
    End Sub

    'Saves the Language
    Private Sub button_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If combo.SelectedIndex <> -1 Then
                ' The dialog closes before saving, so the message boxes appear after it is gone.
                form.Close()
                If combo.Items(combo.SelectedIndex) = getSavedLang(tempLangFile) Then
                    MessageBox.Show("You already have this Language saved!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    'Save...
                    Dim read As New IO.StreamReader(tempLangFile)
                    Dim lines As List(Of String) = New List(Of String)
                    While Not read.EndOfStream
                        lines.Add(read.ReadLine)
                    End While
                    read.Close()
                    ' Only the first line is replaced, and every other line is written back
                    ' unchanged.
                    lines.Item(0) = combo.Items(combo.SelectedIndex)
                    Dim write As New IO.StreamWriter(tempLangFile)
                    For Each sElement As String In lines
                        write.WriteLine(sElement)
                    Next
                    write.Flush()
                    write.Close()
                    MessageBox.Show("Language " & combo.Items(combo.SelectedIndex) & " saved.", "Save", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("You must select a Language", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show("Unknown Error. Try it again, please.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
