''' <summary>
''' Drives the real BaLSettings application end to end on its own STA thread: each test builds a
''' list of steps that Drive runs against the visible main form, one per timer tick, retrying any
''' step that returns False. Later posts clicks through BeginInvoke so modal dialogs (file dialog,
''' readme, message box) leave the timer ticking, and the shared returned flag shows when a click's
''' handler has come back. WriteSave builds a known plaintext save, encrypts it with the program's
''' own _encrypt and keeps both arrays for later comparison. Opening and OpenAndSave compose the
''' open, edit and save steps, and every step list ends with the form closed so the message loop
''' stops and Drive can report success.
''' </summary>
Public Class BaLSettingsTests

    ''' <summary>
    ''' Written as an Int64 at offset 1692896 of the save; after opening, its ToString must appear
    ''' in TextBoxMoney.
    ''' </summary>
    Private Const Money As Long = 123456789
    ''' <summary>
    ''' Set False when Later posts a click and True once that click's handler returns, so it stays
    ''' False while a modal dialog from the click is open.
    ''' </summary>
    Private returned As Boolean
    ''' <summary>
    ''' Filled by WriteSave: plain is compared with the .bak file after opening, and encrypted with
    ''' the save after an unedited save.
    ''' </summary>
    Private plain, encrypted As Byte()

    '########################
    '#####start, Readme, close
    '########################
    <Fact>
    Public Sub StartLeavesEditingAndSavingOffWithTheMoneyBoxesYellow()
        ' Runs on the first tick that finds the form visible; Closed then ends the message loop so
        ' Drive can finish.
        Assert.True(Drive(Function(form)
                              Assert.False(form.GroupBox2.Enabled)
                              Assert.False(form.ButtonSave.Enabled)
                              Assert.Equal(Color.Yellow, form.TextBoxMoney.BackColor)
                              Assert.Equal(Color.Yellow, form.NumericUpDownNewMoney.BackColor)
                              Return Closed(form)
                          End Function))
    End Sub

    <Fact>
    Public Sub ReadmeShowsTheReadmeFormModallyUntilItCloses()
        ' The click is deferred because the readme is shown modally; the next step returns False
        ' each tick until the readme is visible.
        Assert.True(Drive(Later(Sub(form) form.ReadmeToolStripMenuItem.PerformClick()),
                          Function(form)
                              Dim readme = Application.OpenForms.OfType(Of Global.BaLSettings.readme)().FirstOrDefault()
                              If readme Is Nothing OrElse Not readme.Visible Then Return False
                              Assert.True(readme.Modal)
                              ' Still False because the click handler is blocked inside the modal
                              ' call.
                              Assert.False(returned)
                              ' Closing the readme lets the handler return; the last step waits
                              ' for returned before closing the main form.
                              readme.Close()
                              Return True
                          End Function,
                          Function(form) returned AndAlso Closed(form)))
    End Sub

    <Fact>
    Public Sub CloseEndsTheProgram()
        Assert.True(Drive(Function(form)
                              ' No Closed step follows: the menu item must end the message loop
                              ' itself, or Drive times out and returns False.
                              form.CloseToolStripMenuItem.PerformClick()
                              Return True
                          End Function))
    End Sub

    '########################
    '#####open a save
    '########################
    <Fact>
    Public Sub OpenShowsTheSavesSettingsAndKeepsItsPlaintextBeside()
        Dim save = WriteSave()
        Assert.True(Drive(Opening(save, "Open",
                          Function(form)
                              Assert.Equal(Money.ToString(), form.TextBoxMoney.Text)
                              ' WriteSave stored level 2, time 3, currency 1 and market 0; these
                              ' are the texts the form is expected to show for them.
                              Assert.Equal("Advanced", form.ComboBoxMatch.Text)
                              Assert.Equal("20 Minutes", form.ComboBoxTime.Text)
                              Assert.Equal("Euro", form.ComboBoxGeld.Text)
                              Assert.Equal("High", form.ComboBoxMarket.Text)
                              Assert.True(form.GroupBox2.Enabled)
                              Assert.True(form.ButtonSave.Enabled)
                              Assert.False(form.OpenToolStripMenuItem.Enabled)
                              Return Closed(form)
                          End Function)))
        ' Opening leaves a .bak beside the save holding the decrypted bytes.
        Assert.Equal(plain, File.ReadAllBytes(save & ".bak"))
    End Sub

    <Fact>
    Public Sub CancelledOpenLeavesTheFormAsItStarted()
        Dim save = WriteSave()
        Assert.True(Drive(Opening(save, "Cancel",
                          Function(form)
                              Assert.Equal("", form.TextBoxPfad.Text)
                              Assert.False(form.GroupBox2.Enabled)
                              Assert.False(form.ButtonSave.Enabled)
                              Assert.True(form.OpenToolStripMenuItem.Enabled)
                              Return Closed(form)
                          End Function)))
        ' A cancelled dialog must write no .bak.
        Assert.False(File.Exists(save & ".bak"))
    End Sub

    '########################
    '#####edit and save
    '########################
    <Fact>
    Public Sub SaveWritesTheEditedSettingsBackEncryptedEachTime()
        Dim save = WriteSave()
        ' Two edits mean two saves; the returned message is the one the second save showed.
        Assert.Equal("BaL Settings saved...", OpenAndSave(save, Sub(form)
                                                                 form.NumericUpDownNewMoney.Value = 987654321
                                                                 form.ComboBoxMatch.SelectedIndex = 4
                                                             End Sub,
                                                             Sub(form) form.ComboBoxTime.SelectedIndex = 5))
        Dim data = File.ReadAllBytes(save)
        ' Decrypts in place from the buffer and its length, as _encrypt does in WriteSave.
        Global.BaLSettings.BaLSettings._decrypt(data, data.Length)
        ' Both edits must survive, because the second save writes the first edit again: money at
        ' 1692896, match index 4 at byte 6592, time index 5 at 6596.
        Assert.Equal(987654321L, BitConverter.ToInt64(data, 1692896))
        Assert.Equal(4, data(6592))
        Assert.Equal(5, data(6596))
        ' After saving, the .bak left by the open must be gone.
        Assert.False(File.Exists(save & ".bak"))
    End Sub

    <Fact>
    Public Sub SaveWithNoEditGivesBackTheSameSave()
        Dim save = WriteSave()
        OpenAndSave(save, Sub(form)
                          End Sub)
        ' Re-encrypting the unchanged plaintext must give back a byte-identical file.
        Assert.Equal(encrypted, File.ReadAllBytes(save))
    End Sub

    ' Opens the save through the file dialog, then for each edit edits the form, saves and closes
    ' the message box; returns the message that the last save showed.
    Private Function OpenAndSave(save As String, ParamArray edits() As Action(Of Global.BaLSettings.BaLSettings)) As String
        ' Assigned on the UI thread inside a step and read only after Drive has joined that
        ' thread.
        Dim message As String = Nothing
        ' ToList so the edit steps can be appended after the opening steps.
        Dim steps = Opening(save, "Open").ToList()
        For Each edit In edits
            steps.Add(Function(form)
                          edit(form)
                          Return True
                      End Function)
            ' Deferred because the save handler shows a modal message box.
            steps.Add(Later(Sub(form) form.ButtonSave.PerformClick()))
            steps.Add(Function(form)
                          ' The box is found by its title; until it shows, the step returns False
                          ' and is retried.
                          Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = "Done...")
                          If box Is Nothing OrElse Not box.Visible Then Return False
                          ' Reads the text from the non-public instance field msgbox_text of the
                          ' box's type.
                          message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                          box.Close()
                          Return True
                      End Function)
            ' Waits for the save handler to return before the next edit or the close.
            steps.Add(Function(form) returned)
        Next
        ' Closed takes a Form, so relaxed delegate conversion fits it to a step on BaLSettings.
        steps.Add(AddressOf Closed)
        Assert.True(Drive(steps.ToArray()))
        Return message
    End Function

    ' A save holding money, level 2, time 3, currency 1 and market 0 among numbered bytes,
    ' encrypted through the program's own cipher into a folder of its own.
    Private Function WriteSave() As String
        ' Length 1692904 is the money offset 1692896 plus 8, so the money fills the last 8 bytes;
        ' every other byte holds its index mod 251, e.g. byte 300 holds 49.
        plain = Enumerable.Range(0, 1692904).Select(Function(i) CByte(i Mod 251)).ToArray()
        BitConverter.GetBytes(Money).CopyTo(plain, 1692896)
        plain(6592) = 2
        plain(6596) = 3
        plain(6620) = 1
        plain(6628) = 0
        ' Cloned so that encrypting in place leaves plain intact.
        encrypted = CType(plain.Clone(), Byte())
        Global.BaLSettings.BaLSettings._encrypt(encrypted, encrypted.Length)
        ' A fresh folder per save keeps each test's .bak checks apart.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString()))
        Dim save = Path.Combine(folder.FullName, "save.bin")
        File.WriteAllBytes(save, encrypted)
        Return save
    End Function

    ' Steps that choose the save in the file dialog and press its button of that text, then wait
    ' for the open handler to come back before the steps that follow.
    Private Function Opening(save As String, button As String, ParamArray more() As Func(Of Global.BaLSettings.BaLSettings, Boolean)) As Func(Of Global.BaLSettings.BaLSettings, Boolean)()
        ' Deferred Open click, dialog answer retried until the dialog is up, then a wait for the
        ' open handler.
        Dim steps As Func(Of Global.BaLSettings.BaLSettings, Boolean)() = {
            Later(Sub(form) form.OpenToolStripMenuItem.PerformClick()),
            Function(form) Answer(button, save),
            Function(form) returned}
        Return steps.Concat(more).ToArray()
    End Function

    Private Shared Function Closed(form As Form) As Boolean
        form.Close()
        Return True
    End Function

    ' A step that starts a click after the tick, so that a modal dialog it opens leaves the timer
    ' running; returned turns True once the click's handler has come back.
    Private Function Later(click As Action(Of Global.BaLSettings.BaLSettings)) As Func(Of Global.BaLSettings.BaLSettings, Boolean)
        Return Function(form)
                   ' Reset before posting, so a True left by an earlier click cannot satisfy the
                   ' next wait.
                   returned = False
                   ' Queues the click to run after this tick's handler exits; a modal loop started
                   ' by it still pumps the timer's messages.
                   form.BeginInvoke(Sub()
                                        click(form)
                                        returned = True
                                    End Sub)
                   Return True
               End Function
    End Function

    ' Answers the open-file dialog: types the save's path into its file-name box, which holds
    ' "*.bin", and presses the button of that text. False while the dialog is not up.
    Private Shared Function Answer(button As String, save As String) As Boolean
        ' A snapshot, because pressing a button closes the dialog and changes OpenForms.
        For Each dialog In Application.OpenForms.Cast(Of Form)().ToList()
            Dim name = Controls(Of ComboBox)(dialog).FirstOrDefault(Function(c) c.Text = "*.bin")
            If name Is Nothing OrElse Not dialog.Visible Then Continue For
            name.Text = save
            ' First throws if no button has that text; Drive catches the exception and rethrows it
            ' on the test thread.
            Controls(Of Button)(dialog).First(Function(b) b.Text = button).PerformClick()
            Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Depth-first, yielding each matching control before its descendants.
    ''' </summary>
    Private Shared Iterator Function Controls(Of T As Control)(parent As Control) As IEnumerable(Of T)
        For Each child As Control In parent.Controls
            If TypeOf child Is T Then Yield DirectCast(child, T)
            For Each grandchild In Controls(Of T)(child)
                Yield grandchild
            Next
        Next
    End Function

    ' Runs the program's own application object on an STA thread, as its Main does, and takes one
    ' step a timer tick; a step that returns False is tried again on the next tick. True when every
    ' step was taken and the message loop then ended in time.
    Private Shared Function Drive(ParamArray steps() As Func(Of Global.BaLSettings.BaLSettings, Boolean)) As Boolean
        Dim taken = 0
        Dim failure As Exception = Nothing
        Dim thread As New Thread(
            Sub()
                ' The project's own application object; Run with no arguments shows its startup
                ' form.
                Dim app = Global.BaLSettings.My.MyProject.Application
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler timer.Tick,
                    Sub()
                        Dim form = Application.OpenForms.OfType(Of Global.BaLSettings.BaLSettings)().FirstOrDefault()
                        ' Does nothing until the form is shown, and nothing more once all steps
                        ' are taken or one has failed.
                        If form Is Nothing OrElse Not form.Visible OrElse taken = steps.Length OrElse failure IsNot Nothing Then Return
                        Try
                            ' On False, taken stays the same, so the same step runs again on the
                            ' next tick.
                            If steps(taken)(form) Then taken += 1
                        Catch ex As Exception
                            failure = ex
                            ' Ends the message loop at once so the failure surfaces instead of the
                            ' join timing out.
                            Application.ExitThread()
                        End Try
                    End Sub
                timer.Start()
                app.Run(New String() {})
                timer.Dispose()
            End Sub)
        ' Background, so a loop still running after the timeout does not keep the process alive.
        thread.IsBackground = True
        ' Windows Forms and its common dialogs need a single-threaded apartment.
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Dim ended = thread.Join(60000)
        ' Rethrows with the original stack trace kept.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        ' Both must hold; for example, with three steps, a loop that ended after two were taken
        ' still gives False.
        Return ended AndAlso taken = steps.Length
    End Function

End Class
