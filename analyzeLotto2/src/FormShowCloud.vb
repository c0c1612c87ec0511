''' <summary>
''' The text that the top-number and send screens put out to the cloud: they build it in
''' RichTextBox1, write it to a file and hand that file to FormUploadFiles.
''' </summary>
Public Class FormShowCloud

End Class
