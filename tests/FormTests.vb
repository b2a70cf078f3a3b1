Public Class FormTests

    Private Function StartedForm() As frmCreateString
        Dim aForm As New frmCreateString
        aForm.StartForm()
        Return aForm
    End Function

    <Fact>
    Public Sub StartShowsInstructionsNameAndArt()
        Using aForm As frmCreateString = StartedForm()
            Assert.Equal("strText", aForm.txtName.Text)
            Assert.StartsWith("1. Enter the name of VB string variable.", aForm.rtfText.Text)
            Assert.Contains("Click ""Copy"" button", aForm.rtfText.Text)
            Assert.NotNull(aForm.btnConvert.Image)
            Assert.NotNull(aForm.Icon)
            Assert.Equal("Convert text to VB string", aForm.tpToolTip.GetToolTip(aForm.btnConvert))
        End Using
    End Sub

End Class
