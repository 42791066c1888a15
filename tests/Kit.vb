Imports System.Reflection

''' <summary>
''' Drives Form1 the way a user does: typed text, clicks on the toolbar, keys in the list and
''' answers to the modal dialogs.
''' </summary>
Module Kit
    ''' <summary>
    ''' Each call gives a new empty folder with a random name under the temp path, so tests do not
    ''' share files.
    ''' </summary>
    Function NewFolder() As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    Sub WriteDat(ByVal Folder As String, ByVal Name As String, ByVal Title As String, ByVal Subtitle As String, _
                 Optional ByVal Time As String = "06/05/2024,10:20:30")
        ' Title is the fourth line, subtitle the fifth and time the seventh, each in quotes,
        ' followed by one unquoted data line.
        File.WriteAllText(Path.Combine(Folder, Name), """GRAPH""" & vbCrLf & """1""" & vbCrLf & """2""" & vbCrLf & _
                          """" & Title & """" & vbCrLf & """" & Subtitle & """" & vbCrLf & """5""" & vbCrLf & _
                          """" & Time & """" & vbCrLf & "1.5,2.5" & vbCrLf)
    End Sub

    ''' <summary>Starts the program's window and, given a folder, types it and presses Refresh.</summary>
    Function Start(Optional ByVal Folder As String = Nothing) As DalreMex.Form1
        Dim f As New DalreMex.Form1
        f.Show()
        ' Typing the path enables Refresh only if the folder exists, and PerformClick acts only on
        ' a visible, enabled button, so the form is shown first.
        If Folder IsNot Nothing Then
            f.txtMyPath.Text = Folder
            f.bttnRefreshList.PerformClick()
        End If
        Return f
    End Function

    Function Names(ByVal f As DalreMex.Form1) As String()
        Return f.lvFiles.Items.Cast(Of ListViewItem).Select(Function(li) li.Text).ToArray
    End Function

    ''' <summary>Each row as "name|time|title|subtitle".</summary>
    Function Rows(ByVal f As DalreMex.Form1) As String()
        Dim r As New List(Of String)
        For Each li As ListViewItem In f.lvFiles.Items
            ' SubItems begins with the item's own text, so each row starts with the file name.
            r.Add(String.Join("|", li.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
        Next
        Return r.ToArray
    End Function

    Sub Raise(ByVal Target As Object, ByVal Method As String, ByVal Args As EventArgs)
        ' Calls the control's protected On method, which raises its event as real input would.
        Target.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {Args})
    End Sub

    Sub Click(ByVal f As DalreMex.Form1, ByVal Button As ToolBarButton)
        ' A point 4 pixels inside the button's rectangle makes the down and up pair land on that
        ' button, which the toolbar takes as a click on it.
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, Button.Rectangle.X + 4, Button.Rectangle.Y + 4, 0)
        Raise(f.ToolBar1, "OnMouseDown", e)
        Raise(f.ToolBar1, "OnMouseUp", e)
    End Sub

    '''<summary>Selects the rows as clicks in the list do.</summary>
    Sub SelectRows(ByVal f As DalreMex.Form1, ByVal ParamArray Indexes() As Integer)
        For Each li As ListViewItem In f.lvFiles.Items
            ' Every row not listed is deselected, then a mouse-up lets the form react as after a
            ' click.
            li.Selected = Indexes.Contains(li.Index)
        Next
        Raise(f.lvFiles, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Sub PressKey(ByVal f As DalreMex.Form1, ByVal Key As Keys)
        If Key = Keys.Enter Then
            ' Enter is sent as a key press of character 13; other keys go as key down.
            Raise(f.lvFiles, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Else
            Raise(f.lvFiles, "OnKeyDown", New KeyEventArgs(Key))
        End If
    End Sub

    Sub Fill(ByVal f As DalreMex.Form1, ByVal Field As Integer, ByVal Advance As Boolean, ByVal ParamArray Options() As String)
        ' Controls are found by name anywhere under Panel2. The field is ticked before its advance
        ' box, since tick order numbers the advances. Boxes past the given options keep their
        ' text.
        CType(f.Panel2.Controls.Find("chkField" & Field, True)(0), CheckBox).Checked = True
        If Advance Then CType(f.Panel2.Controls.Find("chkAdvance" & Field, True)(0), CheckBox).Checked = True
        For k As Integer = 0 To Options.Length - 1
            f.Panel2.Controls.Find("txtF" & Field & "_" & (k + 1), True)(0).Text = Options(k)
        Next
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog: a file name typed into a file dialog, or the button of a
    ''' message box. The dialog's title is kept in Seen.
    ''' </summary>
    Public Seen As String
    Sub Answer(ByVal Reply As String, Optional ByVal FileName As String = Nothing)
        ' ShowDialog blocks the caller, so the timer is started first; its ticks still run while
        ' the modal dialog keeps the message loop going.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms
                                   If Not TypeOf d Is DalreMex.Form1 Then
                                       ' Stopping at once makes each Answer serve one dialog.
                                       t.Stop()
                                       Seen = d.Text
                                       For Each c As Control In d.Controls
                                           ' Only editable combo boxes take the file name;
                                           ' DropDownList ones only pick from their items.
                                           If FileName IsNot Nothing AndAlso TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then c.Text = FileName
                                       Next
                                       For Each c As Control In d.Controls
                                           If TypeOf c Is Button AndAlso c.Text = Reply Then CType(c, Button).PerformClick() : Exit Sub
                                       Next
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub
End Module
