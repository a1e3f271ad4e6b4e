Imports System.IO
Imports System.Runtime.InteropServices

Public Class BaLSettings

    ''' <summary>
    ''' Native routine declared Cdecl over a byte buffer and its length. Callers write the same
    ''' array out afterwards, so they rely on it changing the bytes in place.
    ''' </summary>
    <DllImport("decrypt.dll", EntryPoint:="_encrypt", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Sub _encrypt(ByVal buf() As Byte, ByVal length As Integer)
    End Sub

    ''' <summary>
    ''' Counterpart of _encrypt with the same signature. The open handler likewise uses the same
    ''' array after the call, relying on an in-place change.
    ''' </summary>
    <DllImport("decrypt.dll", EntryPoint:="_decrypt", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Sub _decrypt(ByVal buf() As Byte, ByVal length As Integer)
    End Sub

    '########################
    '#####open BAL file
    '########################
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        ' Decrypts the chosen file in memory and writes the plaintext beside it as path + ".bak".
        ' Every field is then read from that copy at fixed byte offsets, and the save handler
        ' edits and re-encrypts the same copy.
        Dim opfd As New OpenFileDialog()
        opfd.Filter = "Bin-File *.bin)|*.bin"
        opfd.FileName = "*.bin"
        opfd.Title = "Datei Öffnen"

        ' Cancelling leaves the form and any earlier state unchanged.
        If (opfd.ShowDialog() = DialogResult.OK) Then

            ' This path is the only record of the open file. The save handler rebuilds both the
            ' ".bak" name and the output name from it.
            TextBoxPfad.Text = opfd.FileName

            Dim Mydata = File.ReadAllBytes(opfd.FileName)
            _decrypt(Mydata, Mydata.Length)
            ' WriteAllBytes replaces any existing ".bak" of the same name.
            File.WriteAllBytes(TextBoxPfad.Text + ".bak", Mydata)


            ' File.Open without an access argument opens for read/write with no sharing. The
            ' reader must be closed before the save handler can open the file again.
            Using Reader As New IO.BinaryReader(IO.File.Open(TextBoxPfad.Text + ".bak", FileMode.Open))
                ' Reads eight bytes as a little-endian Int64. Assigning it to Text fires
                ' TextBoxMoney_TextChanged, which copies the value into the editable money control.
                Reader.BaseStream.Position = 1692896
                TextBoxMoney.Text = Reader.ReadInt64()

                '######MATCH LEVEL######
                Reader.BaseStream.Position = 6592
                ' Each setting is one byte shown as a decimal string. Its TextChanged handler below
                ' turns that string into combo text, for example byte 2 becomes "2" and then
                ' "Advanced".
                TextBoxMatch.Text = Reader.ReadByte()

                '######MATCH TYP######
                Reader.BaseStream.Position = 6596
                TextBoxTime.Text = Reader.ReadByte()

                '######CURRENCY UNIT######
                Reader.BaseStream.Position = 6620
                TextBoxGeld.Text = Reader.ReadByte()

                '######MARKET UNIT######
                Reader.BaseStream.Position = 6628
                TextBoxMarket.Text = Reader.ReadByte()

                ' End Using closes the reader and its stream, even when a read throws, releasing
                ' the ".bak" for the save handler.
            End Using

            ' Editing and saving open up only after a file is loaded. Disabling Open keeps the
            ' path box and the ".bak" tied to this one file for the session.
            GroupBox2.Enabled = True
            ButtonSave.Enabled = True
            TextBoxMoney.Enabled = False
            OpenToolStripMenuItem.Enabled = False

        End If

    End Sub

    '########################
    '#####original money
    '########################
    Private Sub TextBoxMoney_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMoney.TextChanged
        ' Seeds the new-money control with the loaded amount, so a save without edits writes the
        ' same value back.
        NumericUpDownNewMoney.Text = TextBoxMoney.Text
    End Sub

    '########################
    '#####write new Valuse
    '########################
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click

        '#####new money######
        ' A save before this one removed the ".bak", so it is made again from the saved file.
        If Not File.Exists(TextBoxPfad.Text + ".bak") Then
            Dim Saved = File.ReadAllBytes(TextBoxPfad.Text)
            _decrypt(Saved, Saved.Length)
            File.WriteAllBytes(TextBoxPfad.Text + ".bak", Saved)
        End If
        Dim Writer As New IO.BinaryWriter(IO.File.Open(TextBoxPfad.Text + ".bak", FileMode.Open))

        ' The writer edits the ".bak" in place, so only the bytes written here change and the rest
        ' of the decrypted data stays as loaded. The Long goes back as eight little-endian bytes
        ' at the offset it was read from.
        Writer.BaseStream.Position = 1692896
        Dim Geld As Long = NumericUpDownNewMoney.Text
        Writer.Write(Geld)

        '#####new Matchlevel######

        If ComboBoxMatch.SelectedIndex = 0 Then
            ' Each branch puts the selected index into the text box, which also refreshes the
            ' combo through its TextChanged handler, then writes it as a single byte. With
            ' SelectedIndex -1 no branch runs and that byte keeps its loaded value.
            TextBoxMatch.Text = "0"
            Writer.BaseStream.Position = 6592
            Dim Match As Byte = TextBoxMatch.Text
            Writer.Write(Match)
        End If

        If ComboBoxMatch.SelectedIndex = 1 Then
            TextBoxMatch.Text = "1"
            Writer.BaseStream.Position = 6592
            Dim Match As Byte = TextBoxMatch.Text
            Writer.Write(Match)
        End If

        If ComboBoxMatch.SelectedIndex = 2 Then
            TextBoxMatch.Text = "2"
            Writer.BaseStream.Position = 6592
            Dim Match As Byte = TextBoxMatch.Text
            Writer.Write(Match)
        End If

        If ComboBoxMatch.SelectedIndex = 3 Then
            TextBoxMatch.Text = "3"
            Writer.BaseStream.Position = 6592
            Dim Match As Byte = TextBoxMatch.Text
            Writer.Write(Match)
        End If

        If ComboBoxMatch.SelectedIndex = 4 Then
            TextBoxMatch.Text = "4"
            Writer.BaseStream.Position = 6592
            Dim Match As Byte = TextBoxMatch.Text
            Writer.Write(Match)
        End If

        If ComboBoxMatch.SelectedIndex = 5 Then
            TextBoxMatch.Text = "5"
            Writer.BaseStream.Position = 6592
            Dim Match As Byte = TextBoxMatch.Text
            Writer.Write(Match)
        End If

        '#####new time######

        If ComboBoxTime.SelectedIndex = 0 Then
            ' Same pattern for match length, which has six combo entries and so indices 0 to 5.
            TextBoxTime.Text = "0"
            Writer.BaseStream.Position = 6596
            Dim Time As Byte = TextBoxTime.Text
            Writer.Write(Time)
        End If

        If ComboBoxTime.SelectedIndex = 1 Then
            TextBoxTime.Text = "1"
            Writer.BaseStream.Position = 6596
            Dim Time As Byte = TextBoxTime.Text
            Writer.Write(Time)
        End If

        If ComboBoxTime.SelectedIndex = 2 Then
            TextBoxTime.Text = "2"
            Writer.BaseStream.Position = 6596
            Dim Time As Byte = TextBoxTime.Text
            Writer.Write(Time)
        End If

        If ComboBoxTime.SelectedIndex = 3 Then
            TextBoxTime.Text = "3"
            Writer.BaseStream.Position = 6596
            Dim Time As Byte = TextBoxTime.Text
            Writer.Write(Time)
        End If

        If ComboBoxTime.SelectedIndex = 4 Then
            TextBoxTime.Text = "4"
            Writer.BaseStream.Position = 6596
            Dim Time As Byte = TextBoxTime.Text
            Writer.Write(Time)
        End If

        If ComboBoxTime.SelectedIndex = 5 Then
            TextBoxTime.Text = "5"
            Writer.BaseStream.Position = 6596
            Dim Time As Byte = TextBoxTime.Text
            Writer.Write(Time)
        End If

        ' Close must come before ReadAllBytes. It flushes the buffered writes and drops the
        ' unshared handle that would otherwise block the read.
        Writer.Close()
        Dim Mydata = File.ReadAllBytes(TextBoxPfad.Text + ".bak")
        ' The whole edited plaintext is encrypted in place and then replaces the original file at
        ' the selected path.
        _encrypt(Mydata, Mydata.Length)
        File.WriteAllBytes(TextBoxPfad.Text, Mydata)

        ' Removes the plaintext copy, so only the encrypted save remains on disk.
        My.Computer.FileSystem.DeleteFile(TextBoxPfad.Text + ".bak")

        MessageBox.Show("BaL Settings saved...", "Done...", MessageBoxButtons.OK)

    End Sub

    ''' <summary>
    ''' Startup state: nothing is editable until a file is opened. Yellow marks the loaded-money and
    ''' new-money pair.
    ''' </summary>
    Private Sub BaLSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBoxMoney.BackColor = Color.Yellow
        NumericUpDownNewMoney.BackColor = Color.Yellow

        GroupBox2.Enabled = False
        ButtonSave.Enabled = False
    End Sub

    Private Sub TextBoxMatch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMatch.TextChanged

        ' Sets the combo by item text rather than index. Any code with no branch, such as "5",
        ' leaves the previous selection showing.
        If TextBoxMatch.Text = "0" Then
            ComboBoxMatch.Text = "Beginners"
        End If
        If TextBoxMatch.Text = "1" Then
            ComboBoxMatch.Text = "Amateur"
        End If
        If TextBoxMatch.Text = "2" Then
            ComboBoxMatch.Text = "Advanced"
        End If
        If TextBoxMatch.Text = "3" Then
            ComboBoxMatch.Text = "Profi"
        End If
        If TextBoxMatch.Text = "4" Then
            ComboBoxMatch.Text = "Top-Player"
        End If
    End Sub

    Private Sub TextBoxTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTime.TextChanged
        ' Code n maps to (n + 1) × 5 minutes, for example "3" gives "20 Minutes".
        If TextBoxTime.Text = "0" Then
            ComboBoxTime.Text = "5 Minutes"
        End If
        If TextBoxTime.Text = "1" Then
            ComboBoxTime.Text = "10 Minutes"
        End If
        If TextBoxTime.Text = "2" Then
            ComboBoxTime.Text = "15 Minutes"
        End If
        If TextBoxTime.Text = "3" Then
            ComboBoxTime.Text = "20 Minutes"
        End If
        If TextBoxTime.Text = "4" Then
            ComboBoxTime.Text = "25 Minutes"
        End If
        If TextBoxTime.Text = "5" Then
            ComboBoxTime.Text = "30 Minutes"
        End If
    End Sub

    Private Sub TextBoxGeld_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxGeld.TextChanged

        ' Currency is shown only; the save handler never writes it.
        If TextBoxGeld.Text = "0" Then
            ComboBoxGeld.Text = "Yen"
        End If

        If TextBoxGeld.Text = "1" Then
            ComboBoxGeld.Text = "Euro"
        End If

        If TextBoxGeld.Text = "2" Then
            ComboBoxGeld.Text = "Dollar"
        End If

        If TextBoxGeld.Text = "3" Then
            ComboBoxGeld.Text = "Pounds"
        End If
    End Sub

    Private Sub TextBoxMarket_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMarket.TextChanged

        ' Matching by text means the combo's item order (Low, Normal, High) does not matter, even
        ' though code 0 maps to "High". Like currency, market is shown only and never written.
        If TextBoxMarket.Text = "0" Then
            ComboBoxMarket.Text = "High"
        End If
        If TextBoxMarket.Text = "1" Then
            ComboBoxMarket.Text = "Normal"
        End If
        If TextBoxMarket.Text = "2" Then
            ComboBoxMarket.Text = "Low"
        End If
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' Exits without touching files, so a ".bak" from a file opened but never saved stays on
        ' disk.
        Application.Exit()
    End Sub

    Private Sub ReadmeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadmeToolStripMenuItem.Click
        ' Shows the readme form modally, blocking this form until it closes.
        readme.ShowDialog()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Hands the address to the shell, which opens it with the default handler.
        System.Diagnostics.Process.Start("http://www.fansite.example")
    End Sub

End Class
