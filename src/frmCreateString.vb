' Turns plain text into Visual Basic statements that rebuild that text line by line in a string
' variable, and shows the result in the same rich text box. ConvertText reads the box and the name
' field, keeps the prior text in _strText, and replaces the box with generated code. UndoText puts
' that prior text back. Buttons and menu items call the same private helpers, so both behave
' alike. StartForm fills in the instructions and the default name and then calls LoadFormSetting.
' Closing the form calls SaveFormSettings.
Imports System.IO

Public Class frmCreateString
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ' ================================
    ' START FORM
    ' ================================
    Public Sub StartForm()

        ' Holds one double-quote character, used to wrap the button captions in the instruction
        ' text.
        Dim strInv As String = CStr(Chr(34))
        Dim strInstructions As String

        ' strInstructions starts as Nothing, and the & operator treats Nothing as an empty string,
        ' so the first concatenation works without an initial value.
        strInstructions = strInstructions & "1. Enter the name of VB string variable." & vbNewLine
        strInstructions = strInstructions & "2. Type or paste string here." & vbNewLine
        strInstructions = strInstructions & "3. Click " & strInv & "Convert" & strInv & " button." & vbNewLine
        strInstructions = strInstructions & "4. Click " & strInv & "Copy" & strInv & " button to copy string to clipboard." & vbNewLine
        strInstructions = strInstructions & vbNewLine
        strInstructions = strInstructions & "© Sample Author, 2006" & vbNewLine

        rtfText.Text = strInstructions
        txtName.Text = "strText"

        Call LoadFormSetting(Me)
    End Sub

    ' ================================
    ' EVENTS
    ' ================================
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Call PasteText()
    End Sub

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        Call ConvertText()
    End Sub
    ' ================================
    ' FUNCTIONS
    ' ================================
    Private Function SubstituteQuotes(ByVal aText As String) As String
        Dim strQuote As String = CStr(Chr(34))
        ' Each quote is split out of the literal and rejoined through the strQuote variable that
        ' the generated header declares. For example, a"b becomes a" + strQuote + "b, and once
        ' ConvertText wraps it in quotes it reads "a" + strQuote + "b".
        Return aText.Replace(strQuote, strQuote & " + strQuote + " & strQuote)
    End Function

    ' ================================
    ' EVENTS
    ' ================================
    Private Sub btnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndo.Click
        Call UndoText()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Call CopyText()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Call ClearText()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmCreateString_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmCreateString_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The Exit button and the File Exit menu both go through Me.Close, so both reach this
        ' save.
        Call SaveFormSettings(Me)
    End Sub

    ' ================================
    ' EVENTS (Event handlers)
    ' ================================
    Private Sub mnuFileLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileLoad.Click
        Call LoadFile()
    End Sub

    Private Sub mnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSave.Click
        Call SaveFile()
    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub

    ' ================================
    ' FUNCTION: LoadFile
    ' ================================
    Private Sub LoadFile()
        Dim strFileName As String = ""
        Dim dlgResult As DialogResult
        Dim sRead As StreamReader

        With dlgOpen
            'Establish options for the Open dialog. 
            .DefaultExt = "txt"
            .Filter = "Text files|*.txt|All files|*.*"
            .Title = "Load text file"
            dlgResult = .ShowDialog()
            If dlgResult = DialogResult.Cancel Then
                .Dispose()
                Exit Sub
            End If

            strFileName = .FileName
            .Dispose()
        End With

        ' Errors from opening or reading the chosen file are not caught in this method.
        sRead = New StreamReader(strFileName)

        'Read the contents of the file into the textbox
        rtfText.Text = sRead.ReadToEnd
        sRead.Close()

        rtfText.Refresh()

        sRead = Nothing

    End Sub

    ' ================================
    ' FUNCTION: SaveFile
    ' ================================
    Private Sub SaveFile()
        Dim strFileName As String = ""
        Dim dlgResult As DialogResult
        Dim sWrite As StreamWriter

        With dlgSave
            'Establish options for the Save dialog. 
            .DefaultExt = "txt"
            .Filter = "Text files|*.txt|All files|*.*"
            .Title = "Save text file"
            dlgResult = .ShowDialog()
            If dlgResult = DialogResult.Cancel Then
                .Dispose()
                Exit Sub
            End If

            strFileName = .FileName
            .Dispose()
        End With

        ' The chosen file is opened for overwrite, not append, so any earlier content is replaced
        ' by the box text.
        sWrite = New StreamWriter(strFileName)

        'Write the contents of the textbox into the file
        sWrite.Write(rtfText.Text)
        sWrite.Flush()

        rtfText.Refresh()

        sWrite.Close()

        sWrite = Nothing

    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Call LoadFile()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call SaveFile()
    End Sub

    ' ================================
    ' FUNCTION: PasteText
    ' ================================
    Private Sub PasteText()
        ' Only plain text is taken. Any other clipboard content, or none at all, leaves the box unchanged.
        If Clipboard.GetDataObject IsNot Nothing AndAlso Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
            rtfText.Text = CType(Clipboard.GetDataObject.GetData(DataFormats.Text), String)
        End If

    End Sub

    ' ================================
    ' FUNCTION: ConvertText
    ' ================================
    Dim _strText As String
    ''' <summary>
    ''' Falls back to strText whenever the name field is left empty at conversion time.
    ''' </summary>
    Dim _strVariableName As String = "strText"

    Private Sub ConvertText()
        Dim intLine As Integer
        Dim intLines As Integer
        Dim strTextLines() As String
        Dim strInv As String = CStr(Chr(34))

        ' Keeps the text from before conversion for UndoText. Converting twice without undoing
        ' stores the generated code here, so undo only reaches back one step.
        _strText = rtfText.Text
        _strVariableName = txtName.Text
        If _strVariableName = "" Then _strVariableName = "strText"

        ' Splits on line feed alone. Any carriage return before it stays at the end of its piece
        ' and is carried into the generated literal.
        strTextLines = Split(_strText, vbLf, -1)

        ' A trailing line feed leaves an empty last element, which is skipped. For example, "a" &
        ' vbLf & "b" & vbLf splits into {"a","b",""}; UBound is 2, so intLines is 1 and only "a"
        ' and "b" are emitted. Empty input gives one empty element, so one vbCrLf-only line is
        ' produced.
        If _strText.EndsWith(vbLf) Then
            intLines = UBound(strTextLines) - 1
        Else
            intLines = UBound(strTextLines)
        End If

        Dim strData As String = "Dim " & _strVariableName & " As String" & vbNewLine
        ' The four-quote literal is a one-character string holding a double quote. The output of
        ' SubstituteQuotes depends on this declaration.
        strData = strData & "Dim strQuote As String = " & strInv & strInv & strInv & strInv & vbNewLine & vbNewLine

        ' Every emitted statement appends vbCrLf, including the last one. The rebuilt string
        ' therefore ends with a line break even when the source text did not.
        For intLine = 0 To intLines
            ' Empty lines append only the line break, with no empty literal.
            If strTextLines(intLine) = "" Then
                strData = strData & _strVariableName & " = " & _strVariableName & " + vbCrLf" & vbNewLine
            Else
                strTextLines(intLine) = SubstituteQuotes(strTextLines(intLine))
                strData = strData & _strVariableName & " = " & _strVariableName & " + " & strInv & strTextLines(intLine) & strInv & " + vbCrLf" & vbNewLine
            End If
        Next

        ' The source text is overwritten here, so it can only be recovered through _strText.
        rtfText.Text = strData

    End Sub

    ' ================================
    ' FUNCTION: UndoText
    ' ================================
    Private Sub UndoText()
        ' Before any conversion _strText has never been assigned, so the text is left as it is.
        If _strText IsNot Nothing Then rtfText.Text = _strText
    End Sub

    ' ================================
    ' EVENTS (Menu handlers)
    ' ================================
    Private Sub mnuEditPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditPaste.Click
        Call PasteText()
    End Sub

    Private Sub mnuEditConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditConvert.Click
        Call ConvertText()
    End Sub

    Private Sub mnuEditCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditCopy.Click
        Call CopyText()
    End Sub

    Private Sub mnuEditUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditUndo.Click
        Call UndoText()
    End Sub

    Private Sub mnuEditClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditClear.Click
        Call ClearText()
    End Sub

    ' ================================
    ' FUNCTION: ClearText
    ' ================================
    Private Sub ClearText()
        ' _strText is not cleared, so Undo after Clear still restores the text from before the
        ' last conversion.
        rtfText.Text = ""
    End Sub

    ' ================================
    ' FUNCTION: CopyText
    ' ================================
    Private Sub CopyText()
        ' Copies whatever the box currently holds, whether it has been converted or not.
        Clipboard.SetDataObject(rtfText.Text)
    End Sub


End Class
