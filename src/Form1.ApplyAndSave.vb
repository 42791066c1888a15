Imports Checksum.Adler32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the ticked fields to the selected rows (Which = 0) or to every row (Which = 1), in
    ''' list order, stepping the fields on after each row.
    ''' </summary>
    Private Sub Apply(ByVal Which As Integer)
        Dim li As ListViewItem
        Dim s As String
        Dim FNum As Integer
        Dim FData As String
        Dim Lines() As String
        For Each li In lvFiles.Items
            If Which = 1 Or li.Selected Then
                s = NewText()
                If s.Trim.Length = 0 Then
                    MsgBox("The ticked fields give no text to apply.", MsgBoxStyle.Exclamation, "Nothing to Apply")
                    Exit Sub
                End If
                If tbttnTitles.Pushed Or tbttnSubtitles.Pushed Then
                    FNum = FreeFile()
                    FileOpen(FNum, MyPath & li.Text, OpenMode.Binary)
                    FData = Space(LOF(FNum))
                    FileGet(FNum, FData)
                    FileClose(FNum)
                    If FileType = FileTypes.DAT Then
                        Lines = Scramble(FData).Split(ControlChars.Cr)
                        If tbttnTitles.Pushed Then Lines(3) = Quoted(Lines(3), s)
                        If tbttnSubtitles.Pushed Then Lines(4) = Quoted(Lines(4), s)
                        FData = Scramble(String.Join(ControlChars.Cr, Lines))
                    Else
                        If tbttnTitles.Pushed Then FData = SetParameter(FData, "#Title", s)
                        If tbttnSubtitles.Pushed Then FData = SetParameter(FData, "#Subtitle", s)
                    End If
                    WriteWhole(MyPath & li.Text, FData)
                    ' The row is read back from the file, so it shows what a Refresh would show.
                    Do While li.SubItems.Count > 1
                        li.SubItems.RemoveAt(1)
                    Loop
                    LoadParams(MyPath & li.Text, li)
                End If
                If tbttnFilenames.Pushed Then
                    If File.Exists(MyPath & s & FileExt) And LCase(s & FileExt) <> LCase(li.Text) Then
                        MsgBox("A file named " & s & FileExt & " already exists, so " & li.Text & " keeps its name.", MsgBoxStyle.Exclamation, "File Exists")
                    ElseIf s & FileExt <> li.Text Then
                        Rename(MyPath & li.Text, MyPath & s & FileExt)
                        li.Text = s & FileExt
                    End If
                End If
                AutoAdvance()
                NextFile = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' The text beside the checked option of each ticked field, Field 1 to Field 5, joined.
    ''' </summary>
    Private Function NewText() As String
        Dim i, k As Integer
        NewText = ""
        For i = 1 To 5
            If CType(FieldControl("chkField" & i), CheckBox).Checked Then
                For k = 1 To 6
                    If CType(FieldControl("radioF" & i & "_" & k), RadioButton).Checked Then
                        NewText = NewText & FieldControl("txtF" & i & "_" & k).Text
                    End If
                Next
            End If
        Next
    End Function

    Private Function FieldControl(ByVal Name As String) As Control
        Return Panel2.Controls.Find(Name, True)(0)
    End Function

    ''' <summary>
    ''' Combines the characters from index 14 on with the same seven-byte key as LoadFromDATFile,
    ''' so one call scrambles and a second call descrambles.
    ''' </summary>
    Private Function Scramble(ByVal TraceData As String) As String
        Dim key() As Byte = {0, 0, 0, 0, 0, 0, 0}
        Dim Result As New System.Text.StringBuilder(TraceData)
        For i As Integer = 14 To TraceData.Length - 1
            Result.Chars(i) = Chr(CByte(Asc(TraceData.Chars(i))) Xor key((i - 14) Mod 7))
        Next
        Return Result.ToString
    End Function

    ''' <summary>
    ''' Replaces the text between the first and the last quote mark of a line.
    ''' </summary>
    Private Function Quoted(ByVal Line As String, ByVal Value As String) As String
        Dim i As Integer = Line.IndexOf(Chr(34))
        Dim j As Integer = Line.LastIndexOf(Chr(34))
        If j > i Then Return Line.Substring(0, i + 1) & Value & Line.Substring(j)
        Return Line
    End Function

    ''' <summary>
    ''' Replaces the value of the line that ExtractParameter reads for sPName; data without that
    ''' line comes back unchanged.
    ''' </summary>
    Private Function SetParameter(ByVal TraceData As String, ByVal sPName As String, ByVal Value As String) As String
        Dim m As Match = Regex.Match(TraceData, "(^|[\x00-\x1F])" & sPName & " ?=([^\r\n]*)", RegexOptions.IgnoreCase)
        If m.Success Then TraceData = TraceData.Remove(m.Groups(2).Index, m.Groups(2).Length).Insert(m.Groups(2).Index, Value)
        Return TraceData
    End Function

    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' The toggle buttons and the file-type drop-down carry no Tag and need nothing here.
        Select Case CStr(e.Button.Tag)
            Case "Open"
                LoadFields()
            Case "Save"
                SaveFields()
            Case "Delete"
                DeleteFiles()
            Case "ApplySelected"
                Apply(0)
            Case "ApplyAll"
                Apply(1)
            Case "Help"
                ToggleHelp()
        End Select
    End Sub

    ''' <summary>
    ''' Writes the five field definitions in the form that LoadFields reads back.
    ''' </summary>
    Private Sub SaveFields()
        Dim SFD As New SaveFileDialog
        With SFD
            .AddExtension = True
            .DefaultExt = "ren"
            .Filter = "TELNEREX Rename Files (*.ren)|*.ren"
            .FilterIndex = 1
            .InitialDirectory = Application.StartupPath
            .Title = "Save Current Field Definitions"
            .ValidateNames = True
            If .ShowDialog = DialogResult.OK Then
                Dim FData As String
                Dim i, k As Integer
                ' The first line names the file kind.
                FData = "TELNEREX Rename Fields" & vbCrLf
                For i = 1 To 5
                    FData = FData & "<Field " & i & ">" & vbCrLf
                    FData = FData & CType(FieldControl("chkField" & i), CheckBox).Checked & "," & _
                            CType(FieldControl("chkAdvance" & i), CheckBox).Checked & "," & _
                            FieldControl("chkAdvance" & i).Tag & vbCrLf
                    For k = 1 To 6
                        FData = FData & FieldControl("txtF" & i & "_" & k).Text & vbCrLf
                    Next
                    FData = FData & "<End Field " & i & ">" & vbCrLf
                Next
                WriteWhole(.FileName, FData)
            End If
        End With
    End Sub

    Private Sub WriteWhole(ByVal Filename As String, ByVal Data As String)
        Dim FNum As Integer
        If File.Exists(Filename) Then Kill(Filename)
        FNum = FreeFile()
        FileOpen(FNum, Filename, OpenMode.Binary)
        FilePut(FNum, Data)
        FileClose(FNum)
    End Sub

End Class
