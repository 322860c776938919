' Every test uses the real FanClub form through its own menu items and controls. The tests of
' one class run one at a time, so the forms share the test thread's message loop.
Public Class FanClubTests

    ''' <summary>
    ''' The 501 four-byte entries start here, so the file is EntriesStart + 2004 bytes long, and the
    ''' last entry ends on its final byte.
    ''' </summary>
    Private Const EntriesStart As Integer = 1984756

    ' A save file: bytes 20-22 give the rank position, and the 501 entries hold 5000 + slot,
    ' except slots 0, 7, 300 and 500, which hold 1234.
    Private Function WriteSaveFile() As String
        ' Index i gets i Mod 251, so neighbouring bytes differ and a write outside the entries or
        ' the checksum shows in the whole-file comparison.
        Dim bytes(EntriesStart + 501 * 4 - 1) As Byte
        For i As Integer = 0 To bytes.Length - 1
            bytes(i) = CByte(i Mod 251)
        Next
        ' The open test expects these three bytes to appear as "1950" in the rank position box.
        bytes(20) = 16 : bytes(21) = 2 : bytes(22) = 0
        For slot As Integer = 0 To 500
            ' Four slots share 1234, so finding that count must select several entries. Every
            ' other slot is unique: slot 499 holds 5499.
            Dim count As Integer = If(slot = 0 OrElse slot = 7 OrElse slot = 300 OrElse slot = 500, 1234, 5000 + slot)
            BitConverter.GetBytes(count).CopyTo(bytes, EntriesStart + slot * 4)
        Next
        ' Each call makes a new file name, so tests never share or overwrite a save file.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "ML" & Guid.NewGuid().ToString("N") & ".bin")
        IO.File.WriteAllBytes(path, bytes)
        Return path
    End Function

    ' Answers the next modal window (file dialog or message box) from a Timer, as a user would.
    Private Sub Answer(ByVal action As Action(Of Form))
        ' This is a WinForms Timer, so its ticks run on the UI thread inside the message loop of
        ' whatever modal window is blocking. It checks every 100 ms.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each shown As Form In Application.OpenForms
                                       ' The first open form that is not a FanClub is taken as the
                                       ' window to answer.
                                       If Not TypeOf shown Is FanClub Then
                                           ' Disposing the timer before acting stops a later tick
                                           ' from answering the same window again.
                                           timer.Dispose()
                                           action(shown)
                                           Return
                                       End If
                                   Next
                               End Sub
        ' The timer must start before the click that opens the modal window, because that click
        ' does not return until the window closes.
        timer.Start()
    End Sub

    Private Sub Press(ByVal dialog As Form, ByVal text As String)
        ' First throws if no button has exactly this text.
        dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = text).PerformClick()
    End Sub

    Private Function OpenedForm(ByVal path As String) As FanClub
        Dim form As New FanClub
        form.Show()
        Answer(Sub(dialog)
                   ' The file dialog's name box starts with the "*.bin" filter, which is how it is
                   ' found.
                   dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.Text = "*.bin").Text = path
                   Press(dialog, "Open")
               End Sub)
        form.OpenMLToolStripMenuItem.PerformClick()
        Return form
    End Function

    ' Opens the file, enters the current count and clicks the picture beside it. PictureBox has
    ' no PerformClick: its Click is raised as the mouse does.
    Private Function Found(ByVal path As String, ByVal count As String) As FanClub
        Dim form As FanClub = OpenedForm(path)
        form.TextBoxAktuelleMembers.Text = count
        ' OnClick is protected, so reflection calls it on PictureBox1 as a mouse click would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.PictureBox1, {EventArgs.Empty})
        Return form
    End Function

    <Fact>
    Public Sub StartLeavesSavingAndEditingOff()
        Using form As New FanClub
            form.Show()
            Assert.False(form.SaveMLToolStripMenuItem.Enabled)
            Assert.False(form.GroupBoxMoney.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OpenReadsEntriesAndRankPositionUnlessCancelled()
        Using form As New FanClub
            form.Show()
            ' After Cancel, no entries are loaded and the menu items keep their starting state.
            Answer(Sub(dialog) Press(dialog, "Cancel"))
            form.OpenMLToolStripMenuItem.PerformClick()
            Assert.Equal(0, form.ListBox1.Items.Count)
            Assert.False(form.SaveMLToolStripMenuItem.Enabled)
            Assert.True(form.OpenMLToolStripMenuItem.Enabled)
        End Using
        Using form As FanClub = OpenedForm(WriteSaveFile())
            Assert.Equal(501, form.ListBox1.Items.Count)
            Assert.Equal(1234, form.ListBox1.Items(0))
            Assert.Equal(5001, form.ListBox1.Items(1))
            Assert.Equal(5499, form.ListBox1.Items(499))
            Assert.Equal(1234, form.ListBox1.Items(500))
            Assert.Equal("1950", form.TextBoxOffsetRangPOS.Text)
            Assert.True(form.SaveMLToolStripMenuItem.Enabled)
            Assert.True(form.GroupBoxMoney.Enabled)
            ' Once a file is loaded, Open is disabled.
            Assert.False(form.OpenMLToolStripMenuItem.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub FindSelectsEveryEntryWithTheCurrentCount()
        Using form As FanClub = Found(WriteSaveFile(), "1234")
            ' All four slots holding 1234 are selected, in ascending order. The new-count box is
            ' prefilled with 1234, enabled and orange, and the current-count box is locked.
            Assert.Equal({0, 7, 300, 500}, form.ListBox1.SelectedIndices.Cast(Of Integer)())
            Assert.Equal("1234", form.TextBoxNEWMembers.Text)
            Assert.True(form.TextBoxNEWMembers.Enabled)
            Assert.Equal(Drawing.Color.Orange, form.TextBoxNEWMembers.BackColor)
            Assert.False(form.TextBoxAktuelleMembers.Enabled)
        End Using
        ' A count no entry holds selects nothing and leaves the new-count box empty.
        Using form As FanClub = Found(WriteSaveFile(), "4321")
            Assert.Empty(form.ListBox1.SelectedIndices)
            Assert.Equal("", form.TextBoxNEWMembers.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesNewCountAndChecksum()
        Dim path As String = WriteSaveFile()
        Dim before As Byte() = IO.File.ReadAllBytes(path)
        Using form As FanClub = Found(path, "1234")
            form.TextBoxNEWMembers.Text = "99999"
            ' Answers the message box that appears when saving.
            Answer(Sub(box) Press(box, "OK"))
            form.SaveMLToolStripMenuItem.PerformClick()
        End Using

        Dim after As Byte() = IO.File.ReadAllBytes(path)
        Dim expected As Byte() = before.Clone()
        For slot As Integer = 0 To 500
            ' Only slots that held 1234 should change, each to 99999.
            If BitConverter.ToInt32(before, EntriesStart + slot * 4) = 1234 Then BitConverter.GetBytes(99999).CopyTo(expected, EntriesStart + slot * 4)
        Next
        ' The checksum covers the file from byte 384 on, with its own bytes 392-395 taken as zero.
        Dim hashed As Byte() = after.Skip(384).ToArray()
        ' In the copy that starts at byte 384, indices 8 to 11 are file bytes 392 to 395.
        Array.Clear(hashed, 8, 4)
        ' The CRC of that copy is expected at byte 392.
        BitConverter.GetBytes(New PesComplete.CRC32().GetCrc32(New IO.MemoryStream(hashed))).CopyTo(expected, 392)
        Assert.Equal(expected, after)
        ' Saving must leave no temporary checksum file in the working directory.
        Assert.False(IO.File.Exists("checksum.tmp"))
    End Sub

    <Fact>
    Public Sub Crc32IsTheStandardOne()
        Dim check As Byte() = Text.Encoding.ASCII.GetBytes("123456789")
        ' The standard check value for "123456789" is CBF43926. As a VB hex literal it is a
        ' negative Integer, the same form GetCrc32 returns.
        Assert.Equal(&HCBF43926, New PesComplete.CRC32().GetCrc32(New IO.MemoryStream(check)))
    End Sub

    <Fact>
    Public Sub CloseEndsTheProgram()
        Dim form As New FanClub
        AddHandler form.Shown, Sub() form.CloseToolStripMenuItem.PerformClick()
        ' Run returns only after the form closes. The Shown handler clicks Close at once, so
        ' IsDisposed shows that Close ended the loop.
        Application.Run(form)
        Assert.True(form.IsDisposed)
    End Sub

End Class
