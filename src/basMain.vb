''' <summary>
''' Shows a form modally as the application's entry point, and stores and restores a form's window
''' state, size and position through the VB settings functions, keyed by the application name and
''' the form's Name. The two settings routines work as a pair: saving writes bounds only while the
''' form is Normal, and loading applies bounds only when the restored state is Normal.
''' </summary>
Module basMain
#Region " Member variables "
    ''' <summary>
    ''' Shared settings key for both routines; changing it makes earlier saved settings unreachable.
    ''' </summary>
    Private _strApplicationName As String = "VBString"
#End Region

    Public Sub Main()
        Dim aForm As New frmCreateString
        aForm.StartForm()
        aForm.ShowDialog()
        ' Runs only after the modal dialog closes, and End then stops the process.
        aForm.Dispose()
        End
    End Sub

    Public Sub SaveFormSettings(ByVal aForm As Form)
        With aForm
            'Save the state of the form
            SaveSetting(_strApplicationName, .Name(), "WindowState", .WindowState.ToString())
            'Save the size and location if in normal mode
            If aForm.WindowState = FormWindowState.Normal Then
                ' When minimized or maximized, the earlier normal bounds stay stored unchanged.
                SaveSetting(_strApplicationName, .Name(), "Width", .Width.ToString())
                SaveSetting(_strApplicationName, .Name(), "Height", .Height.ToString())
                SaveSetting(_strApplicationName, .Name(), "Left", .Left.ToString())
                SaveSetting(_strApplicationName, .Name(), "Top", .Top.ToString())
            End If
        End With
    End Sub

    Public Sub LoadFormSetting(ByVal aForm As Form)
        Dim strBuff As String

        With aForm
            'Load the last window state
            strBuff = GetSetting(_strApplicationName, .Name(), "WindowState")
            ' An empty or unmatched value leaves the current state.
            If strBuff <> "" Then
                Select Case strBuff
                    Case "Normal"
                        aForm.WindowState = FormWindowState.Normal

                    Case "Minimized"
                        aForm.WindowState = FormWindowState.Minimized

                    Case "Maximized"
                        aForm.WindowState = FormWindowState.Maximized

                End Select
            End If
            If .WindowState = FormWindowState.Normal Then
                ' The default is the current value, so with no saved Width, CStr(.Width) is read
                ' back and the width stays the same.
                .Width = CType(GetSetting(_strApplicationName, .Name(), "Width", CStr(.Width)), Integer)
                .Height = CType(GetSetting(_strApplicationName, .Name(), "Height", CStr(.Height)), Integer)
                .Left = CType(GetSetting(_strApplicationName, .Name(), "Left", CStr(.Left)), Integer)
                .Top = CType(GetSetting(_strApplicationName, .Name(), "Top", CStr(.Top)), Integer)
            End If
        End With
    End Sub

End Module
