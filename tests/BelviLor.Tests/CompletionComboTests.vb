''' <summary>
''' Checks that CompletionCombo completes typed text to the first item it matches, selecting the
''' added tail, and that backspacing does not complete.
''' </summary>
Public Class CompletionComboTests
    Inherits ProgramTest

    <Fact>
    Public Sub TypingCompletesToTheFirstMatchButNotAfterBackspace()
        Using form As New Form, combo As New CompletionCombo.CompletionCombo
            combo.Items.AddRange({"Bridge", "Crown", "Crown Gold"})
            form.Controls.Add(combo)
            form.Show()

            Type(combo, "Cr")
            Assert.Equal("Crown", combo.Text)
            ' The tail is selected, so the next keystroke replaces it instead of appending to it.
            Assert.Equal("own", combo.SelectedText)

            ' Backspace takes away the completed tail, then the "r": neither completes.
            Type(combo, "Cr\b\b")
            Assert.Equal("C", combo.Text)
        End Using
    End Sub
End Class
