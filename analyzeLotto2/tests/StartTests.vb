Imports analyze_Lotto2

''' <summary>
''' The start with no registration: ReadSettingsConfig opens the registration page (frmReg) as a
''' dialog. Its load waits on the reference page through frmMain1.WebAll1 (LottoModule.WEB_LOAD_GET),
''' so the page only shows once that browser control completes, also when the page can't be reached.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub TheRegistrationPageRefusesAWrongCodeAndClosingItEndsTheProgram()
        Dim folder As New ProgramFolder()
        LottoModule.close_program = 0
        Dim regCode As String = LottoModule.RegCode
        Dim shown As Boolean = False
        Dim stayedOpen As Boolean = False

        ' Opened as ReadSettingsConfig opens it when no registration matches; once it shows, a wrong
        ' code is typed, the register button pressed, and the page closed. It runs on a thread of its
        ' own, so that a page that never shows fails the test instead of hanging the run.
        Dim start As New Threading.Thread(
            Sub()
                Dim frml As New frmReg
                AddHandler frml.Shown,
                    Sub()
                        shown = True
                        frml.TextBox2.Text = "12345678"
                        frml.ButtonX2.PerformClick()
                        stayedOpen = frml.Visible
                        frml.Close()
                    End Sub
                frml.ShowDialog()
            End Sub) With {.IsBackground = True}
        start.SetApartmentState(Threading.ApartmentState.STA)
        Using New DialogCloser()
            start.Start()
            Assert.True(start.Join(TimeSpan.FromSeconds(60)), "the start did not come back from the registration page")
        End Using

        Assert.True(shown, "the registration page did not show")
        Assert.True(stayedOpen, "the registration page closed on a wrong code")
        Assert.Equal(regCode, LottoModule.RegCode)
        Assert.False(IO.File.Exists(folder.Name & "52.png"))
        Assert.Equal(1, LottoModule.close_program)
        folder.Dispose()
    End Sub

End Class
