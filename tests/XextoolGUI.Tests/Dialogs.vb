''' <summary>
''' Answers the modal windows that the jobs open. A timer keeps ticking inside the modal
''' window's own message loop, so it can hand the window to the answer once it is open.
''' </summary>
Module Dialogs

    Public Sub Answer(ByVal title As String, ByVal reply As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim shown As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Text = title)
                                   If shown Is Nothing Then Return
                                   timer.Stop()
                                   reply(shown)
                               End Sub
        timer.Start()
    End Sub

    'Types the file name into a Mono file dialog's name box (a plain ComboBox, unlike its folder
    'box) and presses the button.
    Public Sub ChooseFile(ByVal title As String, ByVal button As String, ByVal fileName As String)
        Answer(title, Sub(dialog)
                          dialog.Controls.OfType(Of ComboBox)().Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = fileName
                          dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                      End Sub)
    End Sub

    'The text of a Mono message box, which draws it itself instead of holding it in a label.
    Public Function MessageText(ByVal box As Form) As String
        Return box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box)
    End Function

End Module
