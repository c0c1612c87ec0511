''' <summary>
''' Shows the two texts that the top-number and send screens build for LINE (RichTextBox1 and
''' RichTextBox2), side by side, to be copied into a chat.
''' </summary>
Public Class FormShowLine

End Class
