''' <summary>
''' Saves five fields through the Save dialog in one window, reopens the file in a new window and
''' compares each field's ticks, advance label and six texts, then reopens a file holding only Field
''' 1.
''' </summary>
Public Class FieldFileTests
    <Fact>
    Public Sub SaveThenOpenRestoresEveryField()
        Dim RenFile As String = Path.Combine(NewFolder(), "sites.ren")
        Using f = Start()
            Fill(f, 5, True, "a", "b", "c", "d", "e", "f")
            ' A blank first option still holds its place, which shows as "/RL////".
            Fill(f, 3, False, "", "RL")
            Fill(f, 1, True, "North", "South")
            Answer("Save", RenFile)
            Click(f, f.tbttnSave)
        End Using
        Using f = Start()
            Answer("Open", RenFile)
            Click(f, f.tbttnOpen)
            Dim Shown As New List(Of String)
            For Each i As Integer In Enumerable.Range(1, 5)
                Dim Field As CheckBox = CType(f.Panel2.Controls.Find("chkField" & i, True)(0), CheckBox)
                Dim Advance As CheckBox = CType(f.Panel2.Controls.Find("chkAdvance" & i, True)(0), CheckBox)
                Dim Texts = Enumerable.Range(1, 6).Select(Function(k) f.Panel2.Controls.Find("txtF" & i & "_" & k, True)(0).Text)
                Shown.Add(Field.Checked & "," & Advance.Checked & "," & Advance.Text & "," & String.Join("/", Texts))
            Next
            ' Field 5 was ticked before Field 1, so after loading their advance labels read 1 and
            ' 2.
            Assert.Equal({"True,True,Auto-Advance - 2,North/South////",
                          "False,False,Auto-Advance,/////",
                          "True,False,Auto-Advance,/RL////",
                          "False,False,Auto-Advance,/////",
                          "True,True,Auto-Advance - 1,a/b/c/d/e/f"}, Shown)

            ' A file may start with its first section, and may lack the others.
            File.WriteAllText(RenFile, "<Field 1>" & vbCrLf & "True,False,0" & vbCrLf & "East" & vbCrLf & "<End Field 1>" & vbCrLf)
            Answer("Open", RenFile)
            Click(f, f.tbttnOpen)
            Assert.True(f.chkField1.Checked)
            Assert.Equal("East", f.txtF1_1.Text)
            ' With no Field 5 section GetValues returns "", which splits into one empty line, so
            ' the field is unticked and its text boxes emptied.
            Assert.False(f.chkField5.Checked)
            Assert.Equal("", f.txtF5_1.Text)
        End Using
    End Sub
End Class
