Public Class CompletionComboTests

    <Fact>
    Public Sub TypingCompletesToTheFirstMatchButNotAfterBackspace()
        Using form As New Form, combo As New CompletionCombo.CompletionCombo
            combo.Items.AddRange({"Bridge", "Crown", "Crown Gold"})
            form.Controls.Add(combo)
            form.Show()

            combo.Text = "Cr"
            Assert.Equal("Crown", combo.Text)
            Assert.Equal("own", combo.SelectedText)

            ' The key goes through the control's own OnKeyDown, as a pressed Backspace does.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(combo, {New KeyEventArgs(Keys.Back)})
            combo.Text = "C"
            Assert.Equal("C", combo.Text)
        End Using
    End Sub
End Class
