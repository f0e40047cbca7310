Partial Class Form2
    Inherits System.Windows.Forms.Form

    Friend WithEvents price18 As System.Windows.Forms.TextBox
    Friend WithEvents discount18 As System.Windows.Forms.TextBox
    Friend WithEvents price17 As System.Windows.Forms.TextBox
    Friend WithEvents discount17 As System.Windows.Forms.TextBox
    Friend WithEvents price16 As System.Windows.Forms.TextBox
    Friend WithEvents discount16 As System.Windows.Forms.TextBox
    Friend WithEvents price15 As System.Windows.Forms.TextBox
    Friend WithEvents discount15 As System.Windows.Forms.TextBox
    Friend WithEvents price14 As System.Windows.Forms.TextBox
    Friend WithEvents discount14 As System.Windows.Forms.TextBox
    Friend WithEvents QuantityBox18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents QuantityBox17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents QuantityBox16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents QuantityBox15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents QuantityBox14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents item09 As CompletionCombo.CompletionCombo
    Friend WithEvents item10 As CompletionCombo.CompletionCombo
    Friend WithEvents item11 As CompletionCombo.CompletionCombo
    Friend WithEvents item12 As CompletionCombo.CompletionCombo
    Friend WithEvents item13 As CompletionCombo.CompletionCombo
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents price04 As System.Windows.Forms.TextBox
    Friend WithEvents price03 As System.Windows.Forms.TextBox
    Friend WithEvents price02 As System.Windows.Forms.TextBox
    Friend WithEvents price01 As System.Windows.Forms.TextBox
    Friend WithEvents discount08 As System.Windows.Forms.TextBox
    Friend WithEvents discount07 As System.Windows.Forms.TextBox
    Friend WithEvents discount06 As System.Windows.Forms.TextBox
    Friend WithEvents discount05 As System.Windows.Forms.TextBox
    Friend WithEvents discount04 As System.Windows.Forms.TextBox
    Friend WithEvents discount03 As System.Windows.Forms.TextBox
    Friend WithEvents discount02 As System.Windows.Forms.TextBox
    Friend WithEvents discount01 As System.Windows.Forms.TextBox
    Friend WithEvents price08 As System.Windows.Forms.TextBox
    Friend WithEvents price07 As System.Windows.Forms.TextBox
    Friend WithEvents price06 As System.Windows.Forms.TextBox
    Friend WithEvents price05 As System.Windows.Forms.TextBox
    Friend WithEvents item08 As CompletionCombo.CompletionCombo
End Class
