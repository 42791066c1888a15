Option Explicit On 
Imports System.IO

Partial Public Class Form1
  Inherits System.Windows.Forms.Form

  Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    'Initialize the ListView after the InitializeComponent() call

    lvFiles.Columns.Add("Filename", 120, HorizontalAlignment.Left)
    lvFiles.Columns.Add("Time Stamp", 140, HorizontalAlignment.Right)
    lvFiles.Columns.Add("Title", 260, HorizontalAlignment.Left)
    lvFiles.Columns.Add("Subtitle", 260, HorizontalAlignment.Left)
    FileType = FileTypes.DAT
    FileExt = ".dat"
    tbttnFileType.Text = MenuFilesDAT.Text
    txtMyPath.Text = MyPath

    ' The form is shown before RefreshList runs so it is visible while the folder is read.
    Me.Show() 'show form before loading data.
                    'this way display looks nicer.
    tbttnHelp.Pushed = True 'click the help button.

    'Load RTF Help File
    If File.Exists(Application.StartupPath & "\RenameHelp.rtf") Then
      rtfHelp.LoadFile(Application.StartupPath & "\RenameHelp.rtf")
    End If


    ' Tag 0 means the field is not in the auto-advance order; SetAdvance and NextAdvance compare
    ' these numbers.
    chkAdvance1.Tag = 0
    chkAdvance2.Tag = 0
    chkAdvance3.Tag = 0
    chkAdvance4.Tag = 0
    chkAdvance5.Tag = 0
    SetAdvance()

    RefreshList()


  End Sub

#Region "My Routines"
  Private Sub RefreshList()
    'Refresh the file list
    Dim li As ListViewItem
    Dim File As String

    Me.Cursor = Cursors.WaitCursor
    ToolBar1.Enabled = False
    Panel4.Enabled = False

    lvFiles.BeginUpdate() 'keep things from refreshing as we add items.
    lvFiles.Items.Clear() 'Clear list.

    ' Adding a backslash and then collapsing doubles makes the path end in exactly one separator,
    ' whether or not the user typed one. The first character is kept out of the collapse, so a
    ' network path keeps its leading double backslash.
    MyPath = Strings.Left(txtMyPath.Text, 1) & (Mid(txtMyPath.Text, 2) & "\").Replace("\\", "\") 'adjust path
    If Not Directory.Exists(MyPath) Then 'exit the sub if the directory doesn't exist.
      lvFiles.EndUpdate()
      ToolBar1.Enabled = True
      Panel4.Enabled = True
      Me.Cursor = Cursors.Default
      Exit Sub
    End If

    ' Dir with a pattern starts the search and Dir() with no argument continues it, returning ""
    ' when done; nothing inside the loop may start another Dir search.
    File = Dir(MyPath & "*" & FileExt)
    Do While File > ""
      li = lvFiles.Items.Add(File)

      ' Files that can't be read or parsed are dropped from the list.
      If Not LoadParams(MyPath & File, li) Then li.Remove()
      File = Dir()
      ' DoEvents lets the form repaint during long listings; the toolbar and panel stay disabled
      ' so the user can't start another action meanwhile.
      Application.DoEvents()
    Loop
    lvFiles.Sorting = SortOrder.Ascending
    lvFiles.EndUpdate()
    ToolBar1.Enabled = True
    Panel4.Enabled = True
    Me.Cursor = Cursors.Default
    tbttnDelete.Enabled = (lvFiles.SelectedItems.Count > 0)


  End Sub

  Private Function LoadParams(ByVal Filename As String, ByRef NewItem As ListViewItem) As Boolean
    Dim FileNum As Integer
    Dim TraceData As String

    FileNum = FreeFile()
    TraceData = ""
    Try
      FileOpen(FileNum, Filename, OpenMode.Binary)
      ' The string is sized to the file length so FileGet reads the whole file. If opening fails
      ' TraceData stays "", and the length check below rejects it.
      TraceData = Space(LOF(FileNum))
      FileGet(FileNum, TraceData)
      FileClose(FileNum)
    Catch ex As Exception

    End Try

    If IsNothing(TraceData) Then
      Return False
    End If
    If TraceData.Length = 0 Then
      Return False
    End If

    ' The chosen file type, not the file's content, decides which decoder runs for every file.
    If FileType = FileTypes.DAT Then
      Return LoadFromDATFile(TraceData, NewItem)
    Else
      Return LoadFromTELNEREXFile(TraceData, NewItem)

    End If

  End Function

  Private Function LoadFromTELNEREXFile(ByRef TraceData As String, ByRef NewItem As ListViewItem) As Boolean
    Dim TraceDate As Date

    'Extract Parameters
    TraceDate = MakeDate(ExtractParameter(TraceData, "DATE"))
    NewItem.SubItems.Add(CStr(TraceDate))
    NewItem.SubItems.Add(ExtractParameter(TraceData, "#Title"))
    NewItem.SubItems.Add(ExtractParameter(TraceData, "#Subtitle"))

    Return True

  End Function

  Private Function LoadFromDATFile(ByRef TraceData As String, ByRef NewItem As ListViewItem) As Boolean

    Dim chb As Byte
    Dim i As Integer
    Dim KeyIndex As Integer
    Dim Descrambled As String
    Dim Lines() As String

    ' encode 7 character string to be used as the key for the array scrambling
    Dim key() As Byte = {0, 0, 0, 0, 0, 0, 0}

    ' begin decryption:  use key within the character-shifting loop
    For i = 0 To TraceData.Length - 1
      chb = CByte(Asc(TraceData.Substring(i, 1)))

      ' do not decrypt the header characters (0-13)
      If i > 13 Then
        ' Bytes from index 14 on are combined with the seven key bytes in turn, so byte 14 uses
        ' key(0), byte 20 uses key(6) and byte 21 uses key(0) again.
        KeyIndex = (i - 14) Mod 7
        chb = chb Xor key(KeyIndex)
      End If

      ' rebuild the scrambled data file
      Descrambled = Descrambled & Chr(chb)

    Next

    'Extract Parameters
    Dim result As Boolean = False

    ' Only data that starts with a double quote and GRAPH is listed; anything else returns False
    ' and its row is removed.
    If Descrambled.StartsWith("""GRAPH") Then
      Lines = Descrambled.Split(ControlChars.Cr)

      ' At least seven lines are needed to reach index 6.
      If Lines.Length > 6 Then
        ' Sub-items must be added in column order: time, title, subtitle.
        NewItem.SubItems.Add(DATTime(Lines(6)))
        NewItem.SubItems.Add(DATStrip(Lines(3)))
        NewItem.SubItems.Add(DATStrip(Lines(4)))
        result = True
      End If
    End If

    Return result
  End Function

  Private Function MakeDate(ByVal DateString As String) As Date
    Dim TraceDate() As String
    Dim TD As Date

    'Return Empty date to avoid errors.

    TraceDate = Split(DateString, "-")
    If UBound(TraceDate) > 5 Then

      ' Needs at least seven dash-separated parts: year, month and day, then part 3 is skipped,
      ' then hour, minute, second. The Mod calls keep TimeSerial in range, so an hour of 25 gives
      ' 1. With fewer parts, or a part that is not a number, the default Date is returned.
      Try
        TD = CDate(CStr(DateSerial(CInt(TraceDate(0)), CInt(TraceDate(1)), CInt(TraceDate(2)))) & " " & CStr(TimeSerial(CInt(CDbl(TraceDate(4)) Mod 24), _
                                                  CInt(CDbl(TraceDate(5)) Mod 60), CInt(CDbl(TraceDate(6)) Mod 60))))
      Catch ex As Exception
      End Try
    End If
    Return TD
  End Function

  Private Function DATTime(ByVal s As String) As String
    ' CONVERTS THE DATE TIME STRING FROM DAT FILE 

    ' Input format:  dd/mm/yz,hh:mm:ss
    ' Output format:  hh:mm:ss m/d/yyyy

    Dim splitstring() As String
    Dim outputtm As Date
    Dim build_dtg As String

    build_dtg = ""
    ' Drops everything up to the first quote; with no quote IndexOf gives -1 and the whole string
    ' is kept.
    s = s.Substring(s.IndexOf(Chr(34)) + 1)
    s = s.Replace(Chr(34), "")
    ' Commas and slashes become colons so all six parts split on one character.
    s = s.Replace(Chr(44), Chr(58))
    s = s.Replace(Chr(47), Chr(58))
    splitstring = s.Split(Chr(58))

    If splitstring.Length = 6 Then
      Try
        ' Parts 0 to 2 are used as day, month and year, and parts 3, 4 and 5 as hour, minute and
        ' second. A non-numeric or out-of-range part is caught and leaves "".
        outputtm = CDate(CStr(TimeSerial(CInt(splitstring(3)), CInt(splitstring(4)), CInt(splitstring(5)))) & " " & _
                               CStr(DateSerial(CInt(splitstring(2)), CInt(splitstring(1)), CInt(splitstring(0)))))
        ' Formatted with the current culture's date and time pattern.
        build_dtg = outputtm.ToString
      Catch ex As Exception
      End Try
    End If

    Return build_dtg
  End Function

  Private Function DATStrip(ByVal s As String) As String
    ' STRIPS OUT PRECEDING/TRAILING CRLF AND (")
    s = s.Replace(Chr(34), "")
    Return s.Replace(ControlChars.Lf, "")
  End Function

  Private Function ExtractParameter(ByVal TraceData As String, ByVal sPName As String, _
                                    Optional ByVal Resolution As Integer = -1, _
                                    Optional ByVal Multiplier As Double = 1.0#, _
                                    Optional ByVal Units As String = "") As String

    Dim i As Integer
    Dim j As Integer
    Dim TempStr As String
    Dim TempDouble As Double
    Dim Output As String
    'for safe error handling.
    If IsNothing(TraceData) Then Return ""
    If TraceData.Length = 0 Then Return ""

    ' Removing the space before "=" lets "Title = x" match, and the added CR ends a last line that
    ' has none.
    TraceData = TraceData.Replace(" =", "=") & ControlChars.Cr


    Try
      'we're going to search for the named parameter, i.e. the string "ParaName=".
      i = InStr(1, TraceData, sPName & "=", CompareMethod.Text)

      ' A match counts only at the very start of the data or right after a control character such
      ' as CR or LF, so "DATE=" is not taken from inside a longer name like "XDATE=". The search
      ' ignores case.
      Do While i > 1
        If Mid(TraceData, i - 1, 1) < " " Then Exit Do 'Check first char

        'If never find it, we'll end up at the start of the file and i will be zero
        i = InStr(i + 1, TraceData, sPName & "=", CompareMethod.Text)
      Loop

      'OK, here we know i either >1 (found it) or =0 (failed to find it)
      If i > 0 Then
        'So we found the Paraname. Now I want to find the data. The parameter data
        '  always ends with a CR. The extracted string will therefore be
        '  from (the first char after the "="); to (the char before the next CR).
        i = InStr(i + 1, TraceData, "=", CompareMethod.Text) + 1
        'If first char of data is start of file we go no further
        j = InStr(i, TraceData, ControlChars.Cr)
        ' An empty value leaves TempStr unset, so the result is just the units, or "".
        If j > i Then
          TempStr = Mid(TraceData, i, j - i) 'Extracted string
          If IsNumeric(TempStr) Then 'Only apply resolution/multiplier if numeric
            TempDouble = Multiplier * Val(TempStr)
            TempStr = Format(TempDouble, "")
            If Resolution >= 0 And Resolution < 15 Then
              ' The mask keeps Resolution decimal places, so 2 gives "#0.00"; the 0 to 14 check
              ' keeps the mask within its 18 characters.
              TempStr = Format(TempDouble, Strings.Left("#0.000000000000000", Resolution + 3))
              If Resolution = 9 Then 'Special hack for lon/lat display
                ' Groups the last digits in threes for display, so "12.345678901" becomes "12.345
                ' 678 901".
                TempStr = Strings.Left(TempStr, Len(TempStr) - 6) & " " & Strings.Right(TempStr, 6)
                TempStr = Strings.Left(TempStr, Len(TempStr) - 3) & " " & Strings.Right(TempStr, 3)
              End If
            End If
          End If
        End If
        Output = Trim(TempStr & " " & Units)
      Else
        Output = ""
      End If
    Catch
      'To avoid bad parameters.
      Output = ""
    End Try
    Return Output

  End Function

#End Region

#Region "Filename Options"

  Private Sub chkField1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkField1.CheckedChanged
    radioF1_1.Enabled = chkField1.Checked
    radioF1_2.Enabled = chkField1.Checked
    radioF1_3.Enabled = chkField1.Checked
    radioF1_4.Enabled = chkField1.Checked
    radioF1_5.Enabled = chkField1.Checked
    radioF1_6.Enabled = chkField1.Checked
    txtF1_1.Enabled = chkField1.Checked
    txtF1_2.Enabled = chkField1.Checked
    txtF1_3.Enabled = chkField1.Checked
    txtF1_4.Enabled = chkField1.Checked
    txtF1_5.Enabled = chkField1.Checked
    txtF1_6.Enabled = chkField1.Checked
    chkAdvance1.Enabled = chkField1.Checked
    ' An unticked field leaves the order, and the remaining places are renumbered.
    If Not chkField1.Checked Then
      chkAdvance1.Tag = 0
      SetAdvance()
    End If

  End Sub

  Private Sub chkField2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkField2.CheckedChanged
    radioF2_1.Enabled = chkField2.Checked
    radioF2_2.Enabled = chkField2.Checked
    radioF2_3.Enabled = chkField2.Checked
    radioF2_4.Enabled = chkField2.Checked
    radioF2_5.Enabled = chkField2.Checked
    radioF2_6.Enabled = chkField2.Checked
    txtF2_1.Enabled = chkField2.Checked
    txtF2_2.Enabled = chkField2.Checked
    txtF2_3.Enabled = chkField2.Checked
    txtF2_4.Enabled = chkField2.Checked
    txtF2_5.Enabled = chkField2.Checked
    txtF2_6.Enabled = chkField2.Checked
    chkAdvance2.Enabled = chkField2.Checked
    If Not chkField2.Checked Then
      chkAdvance2.Tag = 0
      SetAdvance()
    End If

  End Sub

  Private Sub chkField3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkField3.CheckedChanged
    radioF3_1.Enabled = chkField3.Checked
    radioF3_2.Enabled = chkField3.Checked
    radioF3_3.Enabled = chkField3.Checked
    radioF3_4.Enabled = chkField3.Checked
    radioF3_5.Enabled = chkField3.Checked
    radioF3_6.Enabled = chkField3.Checked
    txtF3_1.Enabled = chkField3.Checked
    txtF3_2.Enabled = chkField3.Checked
    txtF3_3.Enabled = chkField3.Checked
    txtF3_4.Enabled = chkField3.Checked
    txtF3_5.Enabled = chkField3.Checked
    txtF3_6.Enabled = chkField3.Checked
    chkAdvance3.Enabled = chkField3.Checked
    If Not chkField3.Checked Then
      chkAdvance3.Tag = 0
      SetAdvance()
    End If

  End Sub

  Private Sub chkField4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkField4.CheckedChanged
    radioF4_1.Enabled = chkField4.Checked
    radioF4_2.Enabled = chkField4.Checked
    radioF4_3.Enabled = chkField4.Checked
    radioF4_4.Enabled = chkField4.Checked
    radioF4_5.Enabled = chkField4.Checked
    radioF4_6.Enabled = chkField4.Checked
    txtF4_1.Enabled = chkField4.Checked
    txtF4_2.Enabled = chkField4.Checked
    txtF4_3.Enabled = chkField4.Checked
    txtF4_4.Enabled = chkField4.Checked
    txtF4_5.Enabled = chkField4.Checked
    txtF4_6.Enabled = chkField4.Checked
    chkAdvance4.Enabled = chkField4.Checked
    If Not chkField4.Checked Then
      chkAdvance4.Tag = 0
      SetAdvance()
    End If

  End Sub

  Private Sub chkField5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkField5.CheckedChanged
    radioF5_1.Enabled = chkField5.Checked
    radioF5_2.Enabled = chkField5.Checked
    radioF5_3.Enabled = chkField5.Checked
    radioF5_4.Enabled = chkField5.Checked
    radioF5_5.Enabled = chkField5.Checked
    radioF5_6.Enabled = chkField5.Checked
    txtF5_1.Enabled = chkField5.Checked
    txtF5_2.Enabled = chkField5.Checked
    txtF5_3.Enabled = chkField5.Checked
    txtF5_4.Enabled = chkField5.Checked
    txtF5_5.Enabled = chkField5.Checked
    txtF5_6.Enabled = chkField5.Checked
    chkAdvance5.Enabled = chkField5.Checked
    If Not chkField5.Checked Then
      chkAdvance5.Tag = 0
      SetAdvance()
    End If


  End Sub

  Private Sub chkAdvance1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdvance1.CheckedChanged
    If chkAdvance1.Checked Then
      chkAdvance1.Tag = NextAdvance()
    Else
      chkAdvance1.Tag = 0
    End If
    SetAdvance()

  End Sub

  Private Sub chkAdvance2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdvance2.CheckedChanged
    If chkAdvance2.Checked Then
      chkAdvance2.Tag = NextAdvance()
    Else
      chkAdvance2.Tag = 0
    End If
    SetAdvance()

  End Sub

  Private Sub chkAdvance3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdvance3.CheckedChanged
    If chkAdvance3.Checked Then
      chkAdvance3.Tag = NextAdvance()
    Else
      chkAdvance3.Tag = 0
    End If
    SetAdvance()

  End Sub

  Private Sub chkAdvance4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdvance4.CheckedChanged
    If chkAdvance4.Checked Then
      chkAdvance4.Tag = NextAdvance()
    Else
      chkAdvance4.Tag = 0
    End If
    SetAdvance()

  End Sub

  Private Sub chkAdvance5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdvance5.CheckedChanged
    If chkAdvance5.Checked Then
      chkAdvance5.Tag = NextAdvance()
    Else
      chkAdvance5.Tag = 0
    End If
    SetAdvance()
  End Sub

  ''' <summary>
  ''' Returns one more than the number of fields already in the order, so a newly ticked field
  ''' always goes last.
  ''' </summary>
  Private Function NextAdvance() As Integer
    NextAdvance = 1
    If chkAdvance1.Tag > 0 Then NextAdvance = NextAdvance + 1
    If chkAdvance2.Tag > 0 Then NextAdvance = NextAdvance + 1
    If chkAdvance3.Tag > 0 Then NextAdvance = NextAdvance + 1
    If chkAdvance4.Tag > 0 Then NextAdvance = NextAdvance + 1
    If chkAdvance5.Tag > 0 Then NextAdvance = NextAdvance + 1
  End Function

  ''' <summary>
  ''' Each Tag holds a field's place in the auto-advance order, 1 upward, and 0 means the field is
  ''' not in it. This pass closes gaps so the used places stay 1..n; for example tags 1, 0, 3 become
  ''' 1, 0, 2 once field 2 is dropped.
  ''' </summary>
  Private Sub SetAdvance()
    Dim Closed As Boolean
    Dim i As Integer
    Closed = False
    For i = 1 To 5
      Closed = False
      If chkAdvance1.Tag = i Then
        Closed = True
      ElseIf chkAdvance2.Tag = i Then
        If Closed Then chkAdvance2.Tag = chkAdvance2.Tag + 1
        Closed = True
      ElseIf chkAdvance3.Tag = i Then
        If Closed Then chkAdvance3.Tag = chkAdvance3.Tag + 1
        Closed = True
      ElseIf chkAdvance4.Tag = i Then
        If Closed Then chkAdvance4.Tag = chkAdvance4.Tag + 1
        Closed = True
      ElseIf chkAdvance5.Tag = i Then
        If Closed Then chkAdvance5.Tag = chkAdvance5.Tag + 1
        Closed = True
      Else
        ' No field holds place i, so every later place moves down one; scanning i upward lets
        ' repeated gaps close in a single pass, for example a lone 3 becomes 1.
        If chkAdvance1.Tag > i Then chkAdvance1.Tag = chkAdvance1.Tag - 1
        If chkAdvance2.Tag > i Then chkAdvance2.Tag = chkAdvance2.Tag - 1
        If chkAdvance3.Tag > i Then chkAdvance3.Tag = chkAdvance3.Tag - 1
        If chkAdvance4.Tag > i Then chkAdvance4.Tag = chkAdvance4.Tag - 1
        If chkAdvance5.Tag > i Then chkAdvance5.Tag = chkAdvance5.Tag - 1
      End If

    Next i

    If chkAdvance1.Tag > 0 Then
      chkAdvance1.Text = "Auto-Advance - " & chkAdvance1.Tag.ToString
    Else
      chkAdvance1.Text = "Auto-Advance"
    End If
    If chkAdvance2.Tag > 0 Then
      chkAdvance2.Text = "Auto-Advance - " & chkAdvance2.Tag.ToString
    Else
      chkAdvance2.Text = "Auto-Advance"
    End If
    If chkAdvance3.Tag > 0 Then
      chkAdvance3.Text = "Auto-Advance - " & chkAdvance3.Tag.ToString
    Else
      chkAdvance3.Text = "Auto-Advance"
    End If
    If chkAdvance4.Tag > 0 Then
      chkAdvance4.Text = "Auto-Advance - " & chkAdvance4.Tag.ToString
    Else
      chkAdvance4.Text = "Auto-Advance"
    End If
    If chkAdvance5.Tag > 0 Then
      chkAdvance5.Text = "Auto-Advance - " & chkAdvance5.Tag.ToString
    Else
      chkAdvance5.Text = "Auto-Advance"
    End If

  End Sub

  Private Sub AutoAdvance()
    Const MaxField As Integer = 5
    Dim chk(MaxField - 1) As CheckBox
    Dim TextOK As Boolean = False
    Dim i, j As Integer
    Dim optn(MaxField - 1, MaxField) As RadioButton
    Dim txt(MaxField - 1, MaxField) As TextBox

    chk(0) = Me.chkAdvance1
    chk(1) = Me.chkAdvance2
    chk(2) = Me.chkAdvance3
    chk(3) = Me.chkAdvance4
    chk(4) = Me.chkAdvance5
    optn(0, 0) = Me.radioF1_1
    optn(0, 1) = Me.radioF1_2
    optn(0, 2) = Me.radioF1_3
    optn(0, 3) = Me.radioF1_4
    optn(0, 4) = Me.radioF1_5
    optn(0, 5) = Me.radioF1_6
    optn(1, 0) = Me.radioF2_1
    optn(1, 1) = Me.radioF2_2
    optn(1, 2) = Me.radioF2_3
    optn(1, 3) = Me.radioF2_4
    optn(1, 4) = Me.radioF2_5
    optn(1, 5) = Me.radioF2_6
    optn(2, 0) = Me.radioF3_1
    optn(2, 1) = Me.radioF3_2
    optn(2, 2) = Me.radioF3_3
    optn(2, 3) = Me.radioF3_4
    optn(2, 4) = Me.radioF3_5
    optn(2, 5) = Me.radioF3_6
    optn(3, 0) = Me.radioF4_1
    optn(3, 1) = Me.radioF4_2
    optn(3, 2) = Me.radioF4_3
    optn(3, 3) = Me.radioF4_4
    optn(3, 4) = Me.radioF4_5
    optn(3, 5) = Me.radioF4_6
    optn(4, 0) = Me.radioF5_1
    optn(4, 1) = Me.radioF5_2
    optn(4, 2) = Me.radioF5_3
    optn(4, 3) = Me.radioF5_4
    optn(4, 4) = Me.radioF5_5
    optn(4, 5) = Me.radioF5_6
    txt(0, 0) = Me.txtF1_1
    txt(0, 1) = Me.txtF1_2
    txt(0, 2) = Me.txtF1_3
    txt(0, 3) = Me.txtF1_4
    txt(0, 4) = Me.txtF1_5
    txt(0, 5) = Me.txtF1_6
    txt(1, 0) = Me.txtF2_1
    txt(1, 1) = Me.txtF2_2
    txt(1, 2) = Me.txtF2_3
    txt(1, 3) = Me.txtF2_4
    txt(1, 4) = Me.txtF2_5
    txt(1, 5) = Me.txtF2_6
    txt(2, 0) = Me.txtF3_1
    txt(2, 1) = Me.txtF3_2
    txt(2, 2) = Me.txtF3_3
    txt(2, 3) = Me.txtF3_4
    txt(2, 4) = Me.txtF3_5
    txt(2, 5) = Me.txtF3_6
    txt(3, 0) = Me.txtF4_1
    txt(3, 1) = Me.txtF4_2
    txt(3, 2) = Me.txtF4_3
    txt(3, 3) = Me.txtF4_4
    txt(3, 4) = Me.txtF4_5
    txt(3, 5) = Me.txtF4_6
    txt(4, 0) = Me.txtF5_1
    txt(4, 1) = Me.txtF5_2
    txt(4, 2) = Me.txtF5_3
    txt(4, 3) = Me.txtF5_4
    txt(4, 4) = Me.txtF5_5
    txt(4, 5) = Me.txtF5_6

    ' Works like an odometer: the field in place 1 steps to its next option; when it can't, it
    ' wraps to its first option and the field in the next place steps instead.
    For i = 1 To MaxField
      For j = 0 To MaxField - 1
        TextOK = True
        If chk(j).Tag = i Then
          Dim k As Integer
          For k = 0 To MaxField - 1
            ' An option can only move on if the text box after it is not blank, so blank boxes end
            ' a field's cycle; k stops at 4 so k + 1 stays within the six options.
            If optn(j, k).Checked And txt(j, k + 1).Text.Trim.Length > 0 Then
              'Next in order is already set - the work is already done.
              optn(j, k + 1).Checked = True
              TextOK = False
              Exit For
            End If
          Next
          'otherwise, if the next in order isn't set, we have to set it
          If TextOK Then optn(j, 0).Checked = True
        End If
        ' TextOK stays True for fields that don't hold place i, so only a real step ends both
        ' loops.
        If Not TextOK Then Exit For
      Next j
      If Not TextOK Then Exit For
    Next i


  End Sub
#End Region

#Region "lvFiles"
  Private Sub lvFiles_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lvFiles.KeyPress
    ' when hit enter, go to next item.
    If e.KeyChar = ControlChars.Cr And tbttnManual.Pushed Then
      Dim NewIdx As Integer
      ' The cursor moves on only if NextFile is True after the double-click handler returns.
      NextFile = False
      lvFiles_DoubleClick(sender, e) 'hit Apply Renaming
      If NextFile Then 'NextFile = True if we can move to next record
        NewIdx = lvFiles.SelectedItems(0).Index + 1
        If NewIdx < lvFiles.Items.Count Then
          ' Clears the old selection so only one row stays selected.
          lvFiles.Items.Item(NewIdx - 1).Selected = False
          lvFiles.Items.Item(NewIdx).Selected = True
          lvFiles.Items(NewIdx).EnsureVisible()
        Else
          Beep()
        End If
      End If
    End If

  End Sub

  Private Sub lvFiles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvFiles.KeyDown
    ' To enable Delete Key
    If e.KeyCode = Keys.Delete Then
      DeleteFiles()
    End If
  End Sub

  Private Sub lvFiles_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvFiles.KeyUp
    tbttnDelete.Enabled = lvFiles.SelectedItems.Count > 0
  End Sub

  Private Sub lvFiles_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvFiles.MouseUp
    tbttnDelete.Enabled = (lvFiles.SelectedItems.Count > 0)
  End Sub

  Private Sub lvFiles_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvFiles.DoubleClick
    If tbttnManual.Pushed Then Apply(0) 'Double-Click signals start renaming
  End Sub


#End Region


End Class
