' Stand-in for the FocusedTextBox library: a TextBox with the settings the designer files give it.
Namespace FocusedTextBox
    Public Class FocusedTextBox
        Inherits System.Windows.Forms.TextBox

        Public Property CharacterOnly As Boolean
        Public Property EnterFocusColor As System.Drawing.Color
        Public Property EnterKey As Boolean
        Public Property Mandatory As Boolean
        Public Property MandatoryColor As System.Drawing.Color
        Public Property NumericOnly As Boolean
        Public Property ReplaceApostrophe As Boolean
        Public Property ReplaceChar As Boolean
    End Class
End Namespace
