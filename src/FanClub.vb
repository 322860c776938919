''' <summary>
''' Edits a table of 32-bit numbers inside a binary file and then rewrites the file's CRC32
''' checksum. Opening a file reads 501 integers into ListBox1 and derives a position from three
''' header bytes. The user then marks every entry equal to TextBoxAktuelleMembers. Saving replaces
''' the marked entries with TextBoxNEWMembers, writes each list item back to its slot, and
''' recomputes the checksum over the file from offset 384 on. Save depends on the path and list that
''' opening fills, so it stays disabled until a file is open.
''' </summary>
Public Class FanClub

    ''' <summary>
    ''' Until a file is opened, saving and the edit controls stay disabled, so saving cannot run
    ''' without a path or a loaded list.
    ''' </summary>
    Private Sub FanClub_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SaveMLToolStripMenuItem.Enabled = False

        GroupBoxMoney.Enabled = False

        TextBoxNEWMembers.Enabled = False


    End Sub


    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' While CheckBox1 is ticked, clicking a list entry copies its value into TextBoxNEWMembers
        ' as the replacement value.
        If CheckBox1.Checked = True Then

            TextBoxNEWMembers.Text = ListBox1.Text


        End If

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click


        ' MultiExtended lets every entry equal to the current value stay selected together; in
        ' single mode each SetSelected would drop the previous match.
        ListBox1.SelectionMode = SelectionMode.MultiExtended

        For i As Integer = 0 To ListBox1.Items.Count - 1 Step 1


            If ListBox1.Items(i).ToString = TextBoxAktuelleMembers.Text Then
                ListBox1.SetSelected(i, True)

            End If

        Next

        TextBoxNEWMembers.Enabled = True
        TextBoxNEWMembers.BackColor = Color.Orange
        TextBoxAktuelleMembers.Enabled = False
        ' Clearing CheckBox1 stops later list clicks from overwriting the typed replacement value.
        CheckBox1.Checked = False
    End Sub

    Private Sub OpenMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMLToolStripMenuItem.Click

        Dim dialog As New OpenFileDialog

        dialog.Filter = "Bin-File (MLxx.bin)|*.bin"
        dialog.FileName = "*.bin"
        dialog.Title = "Datei Öffnen"

        If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            Me.TextBoxPfad.Text = dialog.FileName
            Using reader As New IO.BinaryReader(dialog.OpenFile, System.Text.Encoding.Default)

                ' Bytes 20, 21 and 22 are combined below as a little-endian 24-bit value.
                reader.BaseStream.Position = 20

                TextBoxOffset14.Text = (reader.ReadByte)
                reader.BaseStream.Position = 21
                TextBoxOffset15.Text = (reader.ReadByte)
                reader.BaseStream.Position = 22
                TextBoxOffset16.Text = (reader.ReadByte)

                ' For example, bytes 16, 2 and 0 give 16 + 512 + 0 + 1422 = 1950.
                TextBoxOffsetRangPOS.Text = (CDbl(TextBoxOffset14.Text) + 256 * CDbl(TextBoxOffset15.Text) + 65536 * CDbl(TextBoxOffset16.Text) + 1422)

                Dim counter As Integer = 0

                Do

                    ' The counter runs from 0 to 500 inclusive, so 501 entries are read, and entry
                    ' n sits at 1984756 + 4n (entry 2 is at 1984764).
                    reader.BaseStream.Position = 1984756 + (counter * 4)
                    ListBox1.Items.Add(reader.ReadInt32)

                    counter += 1
                Loop Until counter > 500

            End Using

            SaveMLToolStripMenuItem.Enabled = True
            ' Disabling Open keeps a second file from appending another 501 entries to the same
            ' list.
            OpenMLToolStripMenuItem.Enabled = False
            TextBoxAktuelleMembers.BackColor = Color.Yellow
            GroupBoxMoney.Enabled = True
            CheckBox1.Checked = True

        End If

    End Sub

    Private Sub SaveMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMLToolStripMenuItem.Click

        Using schreiber As New IO.BinaryWriter(IO.File.Open(TextBoxPfad.Text, IO.FileMode.Open))

            For i As Integer = 0 To ListBox1.Items.Count - 1 Step 1

                If ListBox1.Items(i).ToString = TextBoxAktuelleMembers.Text Then

                    ListBox1.SetSelected(i, True)

                    ' The replacement goes in at the same index, so each list position still maps
                    ' to its offset in the file.
                    ListBox1.Items.RemoveAt(i)
                    ListBox1.Items.Insert(i, TextBoxNEWMembers.Text)

                End If
            Next

            ' With single selection, each SetSelected moves the selection, so ListBox1.Text
            ' returns just that one item.
            ListBox1.SelectionMode = SelectionMode.One

            For itemIndex As Integer = 0 To ListBox1.Items.Count - 1 Step 1

                ListBox1.SetSelected(itemIndex, True)

                ' Runs once, with i equal to itemIndex. Item i is written back to the slot it was
                ' read from.
                For i As Integer = ListBox1.SelectedIndex To ListBox1.SelectedIndex Step 1

                    schreiber.BaseStream.Position = 1984756 + (i * 4)
                    ' The item text is converted to UInteger, and Write stores it as four
                    ' little-endian bytes.
                    Dim newNumberValue As UInteger = ListBox1.Text
                    schreiber.Write(newNumberValue)

                Next
            Next

        End Using

        ' The file is read again only after the writer has closed, so the buffer holds the newly
        ' written values.
        Dim rcBuff As Byte() = My.Computer.FileSystem.ReadAllBytes(TextBoxPfad.Text)

        Dim crc32checksum As New PesComplete.CRC32
        Dim crc32writeint As Integer = 0
        Dim inFile As IO.FileStream = New IO.FileStream("checksum.tmp", IO.FileMode.Create)

        inFile.Write(rcBuff, 384, (rcBuff.Length - 384))
        inFile.Close()

        Dim tmpBuff As Byte() = My.Computer.FileSystem.ReadAllBytes("checksum.tmp")

        ' In the temp copy, bytes 8 to 11 are file offsets 392 to 395, where the checksum is
        ' stored. They are zeroed so the old checksum does not feed into the new one.
        For tmpIndex As Integer = 8 To 11 Step 1

            tmpBuff(tmpIndex) = 0

        Next

        inFile = New IO.FileStream("checksum.tmp", IO.FileMode.Open)
        inFile.Write(tmpBuff, 0, tmpBuff.Length)
        inFile.Close()

        Dim fs As IO.FileStream = New IO.FileStream("checksum.tmp", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read, 8192)

        ' read and put the hash back in.   
        crc32writeint = crc32checksum.GetCrc32(fs)
        fs.Close()

        Dim crcHex As String
        ' X8 always gives eight hex digits, so the loop below gets exactly four byte pairs.
        crcHex = String.Format("{0:X8}", crc32writeint)

        Dim hexByte As String = ""
        Dim Count As Integer = Len(crcHex) - 2
        Dim offsetSchreib As Integer = 392

        ' Count takes the values 6, 4, 2 and 0, taking pairs from the end of the string. The least
        ' significant byte goes first: checksum 1A2B3C4D is written as 4D, 3C, 2B, 1A at offsets
        ' 392 to 395.
        Do While Count >= -1

            hexByte = ""
            For i As Integer = Count To Count + 1
                hexByte = hexByte + crcHex(i)
            Next

            Count = Count - 2

            rcBuff(offsetSchreib) = Val(("&H" & hexByte)) 'Checksum write
            offsetSchreib = offsetSchreib + 1
        Loop

        ' The whole buffer is written back, identical to the saved file except for the four
        ' checksum bytes.
        inFile = New IO.FileStream(TextBoxPfad.Text, IO.FileMode.OpenOrCreate)
        inFile.Write(rcBuff, 0, rcBuff.Length)
        inFile.Close()

        My.Computer.FileSystem.DeleteFile("checksum.tmp")

        MessageBox.Show("MASTER League File saved...", "Done...", MessageBoxButtons.OK)


    End Sub


    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Application.Exit()
    End Sub


    Private Sub PesonlinedeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesonlinedeToolStripMenuItem.Click
        ' Process.Start hands a web address to the shell, which opens it in the default browser.
        System.Diagnostics.Process.Start("http://www.pes-online.de/board/")
    End Sub

    Private Sub PescornernetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PescornernetToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.pescorner.net")
    End Sub

    Private Sub ModdingwaycomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModdingwaycomToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.moddingway.com")
    End Sub
End Class
