''' <summary>
''' Tests drive frmCreateString through its buttons and menu items and check the text box, the
''' clipboard, files on disk and the window settings it saves. Each test opens the form through
''' StartedForm and clicks controls with PerformClick. For file dialogs, AnswerDialogs starts a
''' polling timer before the click and stops it afterwards. The timer writes the dialog's title into
''' the shared field _strDialogTitle, which the save test then checks. The last test depends on
''' order: Exit must store the bounds before the next StartedForm reads them back.
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' Holds the title of the last dialog that received a file name; nothing clears it between
    ''' tests.
    ''' </summary>
    Private _strDialogTitle As String

    ' Sub Main's steps, with Show in place of ShowDialog so that the test can click.
    Private Function StartedForm() As frmCreateString
        Dim aForm As New frmCreateString
        ' StartForm runs before the form is shown, and the window-state test shows that it applies
        ' saved settings on its own.
        aForm.StartForm()
        aForm.Show()
        Return aForm
    End Function

    ' Under Mono a file dialog is a form of its own: fill in its file name and accept it, or cancel it
    ' when strFileName is Nothing; a prompt that follows (overwrite) is accepted too.
    Private Function AnswerDialogs(ByVal aForm As Form, ByVal strFileName As String) As Timer
        ' The Tick handler takes no arguments, so this is a Windows Forms timer that ticks on the
        ' UI message loop. That loop keeps running while a modal dialog is open, so the clicked
        ' button's handler stays blocked until a tick closes the dialog.
        Dim aTimer As New Timer With {.Interval = 200}
        AddHandler aTimer.Tick, Sub()
                                    ' The newest open form is taken to be the dialog; while only
                                    ' the tested form is open, each tick returns at once.
                                    Dim aDialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                    If aDialog Is aForm Then Exit Sub
                                    For Each aControl As Control In aDialog.Controls
                                        ' Only an editable drop-down combo box receives the name.
                                        ' If none is found, the text and _strDialogTitle keep
                                        ' their old values.
                                        If TypeOf aControl Is ComboBox AndAlso CType(aControl, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                                            aControl.Text = strFileName
                                            _strDialogTitle = aDialog.Text
                                        End If
                                    Next
                                    ' Clicked from the message loop, so that this tick can fire again for a prompt.
                                    aDialog.BeginInvoke(Sub() If strFileName Is Nothing Then aDialog.CancelButton.PerformClick() Else aDialog.AcceptButton.PerformClick())
                                End Sub
        aTimer.Start()
        ' Callers wrap the timer in Using, so it is disposed and stops ticking once the click
        ' returns.
        Return aTimer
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

    <Fact>
    Public Sub ConvertBuildsCodeAndUndoRestoresText()
        Using aForm As frmCreateString = StartedForm()
            ' Three lines with a quote and an empty line: each quote becomes strQuote, the empty
            ' line becomes a bare vbCrLf statement, and the final vbLf adds no fourth statement.
            Dim strText As String = "say ""hi""" & vbLf & vbLf & "end" & vbLf
            aForm.rtfText.Text = strText
            aForm.txtName.Text = "strMsg"
            aForm.btnConvert.PerformClick()
            Assert.Equal("Dim strMsg As String" & vbCrLf &
                         "Dim strQuote As String = """"""""" & vbCrLf & vbCrLf &
                         "strMsg = strMsg + ""say "" + strQuote + ""hi"" + strQuote + """" + vbCrLf" & vbCrLf &
                         "strMsg = strMsg + vbCrLf" & vbCrLf &
                         "strMsg = strMsg + ""end"" + vbCrLf" & vbCrLf, aForm.rtfText.Text)

            aForm.btnUndo.PerformClick()
            ' Undo brings back the exact earlier text, including its vbLf endings.
            Assert.Equal(strText, aForm.rtfText.Text)

            ' An empty name falls back to strText.
            aForm.rtfText.Text = "a"
            aForm.txtName.Text = ""
            ' The menu item converts just as the button does.
            aForm.mnuEditConvert.PerformClick()
            Assert.Equal("Dim strText As String" & vbCrLf &
                         "Dim strQuote As String = """"""""" & vbCrLf & vbCrLf &
                         "strText = strText + ""a"" + vbCrLf" & vbCrLf, aForm.rtfText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CopyClearAndPasteText()
        Using aForm As frmCreateString = StartedForm()
            aForm.rtfText.Text = "copied text"
            aForm.btnCopy.PerformClick()
            ' Uses the real system clipboard, which later steps here also rely on.
            Assert.Equal("copied text", Clipboard.GetText())

            aForm.btnClear.PerformClick()
            Assert.Equal("", aForm.rtfText.Text)

            aForm.btnPaste.PerformClick()
            Assert.Equal("copied text", aForm.rtfText.Text)

            ' An empty clipboard leaves the box as it is.
            Clipboard.Clear()
            aForm.mnuEditPaste.PerformClick()
            Assert.Equal("copied text", aForm.rtfText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadAndSaveTextFiles()
        ' The same path is used for opening and for saving, so the save also brings up the
        ' overwrite prompt, which a later tick accepts.
        Dim strFile As String = Path.GetTempFileName()
        File.WriteAllText(strFile, "from the file")
        Using aForm As frmCreateString = StartedForm()
            Using AnswerDialogs(aForm, strFile)
                aForm.btnOpen.PerformClick()
            End Using
            Assert.Equal("from the file", aForm.rtfText.Text)

            aForm.rtfText.Text = "saved"
            Using AnswerDialogs(aForm, strFile)
                aForm.mnuFileSave.PerformClick()
            End Using
            ' Checks that the save dialog, and not the open dialog, received the name.
            Assert.Equal("Save text file", _strDialogTitle)
            Assert.Equal("saved", File.ReadAllText(strFile))
        End Using
    End Sub

    <Fact>
    Public Sub CancelledLoadLeavesTheText()
        Using aForm As frmCreateString = StartedForm()
            aForm.rtfText.Text = "unchanged"
            Using AnswerDialogs(aForm, Nothing)
                aForm.mnuFileLoad.PerformClick()
            End Using
            ' With Nothing as the name, the tick cancels the dialog instead of accepting it.
            Assert.Equal("unchanged", aForm.rtfText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExitButtonClosesTheForm()
        Dim aForm As frmCreateString = StartedForm()
        aForm.btnExit.PerformClick()
        ' Exit disposes the form, so this test needs no Using block.
        Assert.True(aForm.IsDisposed)
    End Sub

    <Fact>
    Public Sub FileExitSavesTheWindowAndStartRestoresIt()
        ' Mono under Xvfb keeps no Maximized state on a shown window, so that branch starts from a saved value.
        SaveSetting("VBString", "frmCreateString", "WindowState", "Maximized")
        ' This form is never shown, so the Maximized state asserted here comes only from the
        ' setting saved above.
        Using aMaximized As New frmCreateString
            aMaximized.StartForm()
            Assert.Equal(FormWindowState.Maximized, aMaximized.WindowState)
        End Using

        Dim aForm As frmCreateString = StartedForm()
        ' These bounds are what Exit should store and what the next StartedForm should restore.
        aForm.Bounds = New Drawing.Rectangle(40, 30, 500, 300)
        aForm.mnuFileExit.PerformClick()
        Assert.True(aForm.IsDisposed)

        Using aRestored As frmCreateString = StartedForm()
            Assert.Equal(FormWindowState.Normal, aRestored.WindowState)
            Assert.Equal(New Drawing.Rectangle(40, 30, 500, 300), aRestored.Bounds)
        End Using
    End Sub

End Class
