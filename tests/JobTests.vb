<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>One test for each job of the program, driven through its own forms.</summary>
Public Class JobTests
    ''' <summary>
    ''' With no box given and none recorded, only the start panel and the File and Help menus show.
    ''' </summary>
    <Fact>
    Public Sub Start_ShowsTheStartPanelWithNoBoxOpen()
        Run(Sub()
                Dim main = Start()
                Assert.True(main.Panel1.Visible)
                Assert.True(main.FileToolStripMenuItem.Visible AndAlso main.HelpToolStripMenuItem.Visible)
                Assert.False(main.SplitContainer1.Visible)
                Assert.False(main.BoxToolStripMenuItem.Visible)
                Assert.Equal("", OpenBox)
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs the program for real, because the last box is recorded by the running program itself.
    ''' </summary>
    <Fact>
    Public Sub BoxGivenAtStart_OpensAndIsRecordedAsTheLastBox()
        Run(Sub()
                Dim box = MakeBox("given.box", "", "One")
                ' The program and the box path are each quoted so that a path with spaces stays
                ' one argument for mono.
                Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "InfoBox.exe") & """ """ & box & """") With {.UseShellExecute = False}
                ' Run points XDG_CONFIG_HOME at Folder/config, so the record is written inside
                ' this test's own folder.
                Dim lastBox = Path.Combine(Folder, "config", "InfoBox", "LastBox.txt")
                Using program = Process.Start(info)
                    Dim waited = Stopwatch.StartNew()
                    ' Polls every 200 ms until the record appears, 30 seconds pass or the program
                    ' exits; a program still running is then killed so the test does not wait on
                    ' its window.
                    While Not File.Exists(lastBox) AndAlso waited.Elapsed.TotalSeconds < 30 AndAlso Not program.HasExited
                        Threading.Thread.Sleep(200)
                    End While
                    If Not program.HasExited Then program.Kill()
                End Using
                ' The whole file must equal the path, so the record holds the path and nothing
                ' else.
                Assert.Equal(box, File.ReadAllText(lastBox))
            End Sub)
    End Sub

    <Fact>
    Public Sub StartAgain_ReopensTheLastBox()
        Run(Sub()
                Dim box = MakeBox("last.box", "", "One")
                ' The first start, given the box, records it; the second start, given nothing,
                ' must reopen it from that record.
                Start(box).Dispose()
                Dim main = Start()
                Assert.Equal(box, OpenBox)
                Assert.Equal("One", Titles(main))
                ' Shrinking and then growing the window triggers the layout; the splitter must end
                ' 257 above the bottom of SplitContainer4, e.g. a height of 600 gives a distance
                ' of 343.
                main.Height = 200
                main.Height = 800
                Assert.Equal(main.SplitContainer4.Height - 250 - 7, main.SplitContainer4.SplitterDistance)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewBox_WritesAnEncryptedBoxAndShowsTheEditor()
        Run(Sub()
                Dim main = Start()
                Dim box = Path.Combine(Folder, "notes.box")
                ' The save dialog receives the new path and the password dialog receives "secret",
                ' queued before the click that shows them.
                Answer(Type(box, "Save"), Type("secret", "OK"))
                main.NewBoxToolStripMenuItem.PerformClick()
                Assert.True(main.SplitContainer1.Visible)
                Assert.Equal(box, OpenBox)
                ' A plain SQLite file begins with the 15 ASCII bytes "SQLite format 3", so a
                ' different start shows that the file was encrypted.
                Assert.NotEqual("SQLite format 3", Text.Encoding.ASCII.GetString(File.ReadAllBytes(box), 0, 15))
                ' Opening with the same password succeeds and finds the table empty.
                Assert.Equal(0, Notes(box, "secret").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenBox_AsksForThePasswordAndListsTheNotes()
        Run(Sub()
                Dim box = MakeBox("locked.box", "pw", "Beta", "Alpha")
                Dim main = Start()
                ' The first answer goes to the open dialog and the second to the password prompt.
                Answer(Type(box, "Open"), Type("pw", "OK"))
                main.OpenBoxToolStripMenuItem.PerformClick()
                ' The Title is shared, so it still holds the prompt after the dialog has closed.
                Assert.Equal("Enter a password for the box " & box, InputPassword.Title)
                ' Notes are listed by title, so Alpha comes first although Beta was stored first.
                Assert.Equal("Alpha,Beta", Titles(main))
                Assert.False(main.Panel1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewInfo_EmptiesTheEditorSoTheNextSaveAddsANote()
        Run(Sub()
                Dim box = MakeBox("new.box", "", "One")
                Dim main = Start(box)
                ' A note is loaded first, so New must clear a filled editor and not just an empty
                ' one.
                main.lvInfo.Items(0).Selected = True
                main.btnNew.PerformClick()
                Assert.Equal("", main.txtTitle.Text)
                Assert.Equal("", main.txtInfo.Text)
                main.txtTitle.Text = "Two"
                main.btnSave.PerformClick()
                ' Saving after New inserts a second row rather than overwriting the note that was
                ' selected.
                Assert.Equal(2, Notes(box).Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveInfo_InsertsANewNoteThenUpdatesIt()
        Run(Sub()
                Dim box = MakeBox("save.box", "", "Zulu")
                Dim main = Start(box)
                main.txtTitle.Text = "Mike"
                main.txtInfo.Text = "first"
                main.btnSave.PerformClick()
                Assert.Equal("Mike,Zulu", Titles(main))
                ' The inserted note is selected, so the next save updates it instead of adding
                ' another.
                Assert.Equal("Mike", main.lvInfo.SelectedItems(0).Text)

                main.txtInfo.Text = "second"
                ' Enter in the title saves too; the count staying at 2 shows an update, not an
                ' insert.
                Key(main.txtTitle, Keys.Enter)
                Dim rows = Notes(box).Rows
                Assert.Equal(2, rows.Count)
                ' Rows come sorted by title, so row 0 is Mike; Contains allows the stored text to
                ' carry formatting around the words.
                Assert.Contains("second", rows(0)("Info").ToString)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectNote_LoadsItsTitleAndText()
        Run(Sub()
                Dim main = Start(MakeBox("read.box", "", "One", "Two"))
                ' MakeBox stores each title as its text as well, so both boxes read "Two".
                main.lvInfo.Items(1).Selected = True
                Assert.Equal("Two", main.txtTitle.Text)
                Assert.Equal("Two", main.txtInfo.Text)
                ' Save stays disabled right after a load because nothing has been edited yet.
                Assert.False(main.btnSave.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteKey_AsksThenRemovesTheNoteAndSelectsTheNext()
        Run(Sub()
                Dim box = MakeBox("delete.box", "", "A", "B", "C")
                Dim main = Start(box)
                main.lvInfo.Items(1).Selected = True
                ' The Yes answer is queued before the key press that shows the confirmation.
                Answer(Press("Yes"))
                Key(main.lvInfo, Keys.Delete)
                ' Shown(0) is the confirmation's message text, captured by Answer.
                Assert.Equal("Are you sure you want to delete info B", Shown(0))
                Assert.Equal("A,C", Titles(main))
                Assert.Equal(2, Notes(box).Rows.Count)
                ' After the middle note goes, C takes its place and is both selected and loaded.
                Assert.Equal("C", main.lvInfo.SelectedItems(0).Text)
                Assert.Equal("C", main.txtTitle.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Search_ListsOnlyMatchingNotesUntilEscape()
        Run(Sub()
                Dim main = Start(MakeBox("search.box", "", "apple pie", "banana", "cherry"))
                ' Ctrl+F on the main window empties the find box.
                Key(main, Keys.Control Or Keys.F)
                Assert.Equal("", main.txtFind.Text)
                main.txtFind.Text = "an"
                ' Only "banana" contains "an"; neither "apple pie" nor "cherry" does.
                Key(main.txtFind, Keys.Enter)
                Assert.Equal("banana", Titles(main))
                Assert.True(main.btnClearSearch.Visible)
                Key(main.txtFind, Keys.Escape)
                Assert.Equal("apple pie,banana,cherry", Titles(main))
            End Sub)
    End Sub

    <Fact>
    Public Sub Format_RestylesTheSelectionAndIsSavedWithTheNote()
        Run(Sub()
                Dim box = MakeBox("format.box", "")
                Dim main = Start(box)
                main.txtTitle.Text = "Styled"
                main.txtInfo.Text = "some words"
                main.txtInfo.SelectAll()
                ' Bold comes from the button, italic from Ctrl+I, size from the combo box and the
                ' font from the first entry in the list.
                main.btnBold.PerformClick()
                Key(main.txtInfo, Keys.Control Or Keys.I)
                main.cmbFontSize.SelectedItem = "14"
                main.cmbFont.SelectedIndex = 0
                Answer(Sub(dlg)
                           ' In the color dialog, the first SmallColorControl is clicked and then
                           ' OK is pressed.
                           Raise(All(dlg).First(Function(c) c.GetType.Name = "SmallColorControl"), "Click", EventArgs.Empty)
                           Press("OK")(dlg)
                       End Sub)
                main.btnColor.PerformClick()
                ' The color is read before saving so it can be compared after the reload.
                Dim color = main.txtInfo.SelectionColor
                main.btnSave.PerformClick()

                main.btnNew.PerformClick()
                ' Deselecting and then reselecting forces a selection change, so the note is read
                ' back from the box.
                main.lvInfo.Items(0).Selected = False
                main.lvInfo.Items(0).Selected = True
                main.txtInfo.SelectAll()
                Dim font = main.txtInfo.SelectionFont
                Assert.True(font.Bold AndAlso font.Italic AndAlso Not font.Underline)
                Assert.Equal(14, font.SizeInPoints)
                Assert.Equal(main.cmbFont.Items(0), font.Name)
                ' The chosen color must differ from black and then survive the save and reload.
                Assert.NotEqual(Drawing.Color.Black.ToArgb, color.ToArgb)
                Assert.Equal(color.ToArgb, main.txtInfo.SelectionColor.ToArgb)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseBox_ShowsTheStartPanelWithNoBoxOpen()
        Run(Sub()
                Dim main = Start(MakeBox("close.box", "", "One"))
                ' Closing empties both OpenBox and ConStr and brings back the start panel.
                main.CloseBoxToolStripMenuItem.PerformClick()
                Assert.True(main.Panel1.Visible)
                Assert.False(main.SplitContainer1.Visible)
                Assert.Equal("", OpenBox)
                Assert.Equal("", ConStr)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangePassword_TheBoxOpensWithTheNewOneOnly()
        Run(Sub()
                Dim box = MakeBox("change.box", "old", "One")
                ' This answer goes to the password prompt that Start shows for the locked box.
                Answer(Type("old", "OK"))
                Dim main = Start(box)
                Answer(Type("new", "OK"))
                main.ChangePasswordToolStripMenuItem.PerformClick()
                ' The change dialog's shared Title names the open box.
                Assert.Equal("Change Password for " & box, frmChangePassword.Title)
                main.txtTitle.Text = "Two"
                ' Saving after the change only works if ConStr now carries the new password.
                main.btnSave.PerformClick()
                Assert.Equal(2, Notes(box, "new").Rows.Count)
                ' The old password no longer opens the file.
                Assert.ThrowsAny(Of SQLiteException)(Sub() Notes(box, "old"))
            End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsTitleAndVersionAndOKClosesIt()
        Run(Sub()
                Dim main = Start()
                Dim labels As String = ""
                ' One step serves both showings: it reads the labels and then presses OK.
                Dim readAndClose = Sub(dlg As Form)
                                       labels = CType(dlg, frmAbout).lblTitle.Text & " " & CType(dlg, frmAbout).lblVersion.Text
                                       Press("OK")(dlg)
                                   End Sub
                ' Two answers for two clicks check that the box can be shown again after OK has
                ' closed it.
                Answer(readAndClose, readAndClose)
                main.ToolStripMenuItem2.PerformClick()
                Assert.Equal("InfoBox Version 1.0.0.0", labels)
                labels = ""
                main.ToolStripMenuItem2.PerformClick()
                Assert.Equal("InfoBox Version 1.0.0.0", labels)
            End Sub)
    End Sub

    <Fact>
    Public Sub Ad_ShowsOneOfTheFourPicturesAndTheClickHandsOnItsLink()
        Run(Sub()
                Dim main = Start()
                Assert.Equal(New Size(300, 250), main.pbAd.Image.Size)
                ' AdLink is private, so it is read by reflection.
                Dim link = GetType(frmMain).GetField("AdLink", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main)
                Assert.Contains(link, {"http://www.vendor.example/Products/uMark/Default.aspx?o=IB", "http://www.photo-tool.example/?utm_source=InfoBox"})
                ' Mono's shell execute reaches no browser here; the link got as far as Process.Start.
                Dim handOn = Record.Exception(Sub() Raise(main.pbAd, "Click", EventArgs.Empty))
                ' Raise calls the handler through reflection, which wraps the handler's exception,
                ' so the stack trace is on InnerException.
                Assert.Contains("Process.Start", handOn.InnerException.StackTrace)
            End Sub)
    End Sub

    <Fact>
    Public Sub HowToUse_HandsTheHelpPageOn()
        Run(Sub()
                Dim main = Start()
                ' Mono's shell execute reaches no browser here; the address got as far as Process.Start.
                Dim handOn = Record.Exception(Sub() main.ToolStripMenuItem3.PerformClick())
                ' PerformClick calls the handler directly, so its exception arrives unwrapped.
                Assert.Contains("Process.Start", handOn.StackTrace)
            End Sub)
    End Sub
End Class
