''' <summary>The rules and error paths that the jobs rest on.</summary>
Public Class RuleTests
    ''' <summary>
    ''' When the recorded box has been deleted, start falls back to the start panel with no box
    ''' open.
    ''' </summary>
    <Fact>
    Public Sub StartAgain_LastBoxGone_ShowsTheStartPanel()
        Run(Sub()
                Dim box = MakeBox("gone.box", "", "One")
                Start(box).Dispose()
                File.Delete(box)
                Dim main = Start()
                Assert.True(main.Panel1.Visible)
                Assert.Equal("", OpenBox)
            End Sub)
    End Sub

    ''' <summary>
    ''' Cancelling the password step still creates the box and opens the editor, but leaves the file
    ''' plain and ConStr without a password.
    ''' </summary>
    <Fact>
    Public Sub NewBox_PasswordCancelled_LeavesTheBoxUnencrypted()
        Run(Sub()
                Dim main = Start()
                Dim box = Path.Combine(Folder, "open.box")
                Answer(Type(box, "Save"), Press("Cancel"))
                main.btnNewBox.PerformClick()
                Assert.Equal("SQLite format 3", Text.Encoding.ASCII.GetString(File.ReadAllBytes(box), 0, 15))
                Assert.Equal("Data Source=" & box, ConStr)
                Assert.True(main.SplitContainer1.Visible)
            End Sub)
    End Sub

    ''' <summary>
    ''' Both a wrong password and a cancelled prompt must be refused without recording the box.
    ''' </summary>
    <Fact>
    Public Sub OpenBox_WrongPasswordOrCancel_IsRefusedAndNotRecorded()
        Run(Sub()
                Dim box = MakeBox("refused.box", "pw", "One")
                Dim main = Start()
                ' The answers run in two groups of three: the file, a bad password and OK on the
                ' error, then the file, Cancel and OK on the error; this makes Shown(2) and
                ' Shown(5) the two error messages.
                Answer(Type(box, "Open"), Type("bad", "OK"), Press("OK"), Type(box, "Open"), Press("Cancel"), Press("OK"))
                main.btnOpenBox.PerformClick()
                Assert.Equal("Can't open the Box!", Shown(2))
                Assert.True(main.Panel1.Visible)
                Assert.Equal("", OpenBox)
                main.OpenBoxToolStripMenuItem.PerformClick()
                Assert.Equal("Can't open the Box!", Shown(5))
                Assert.Equal("", ConStr)
                ' The missing config folder shows that no LastBox record was written for either
                ' refusal.
                Assert.False(Directory.Exists(Path.Combine(Folder, "config", "InfoBox")))
            End Sub)
    End Sub

    ''' <summary>
    ''' A title of spaces counts as empty.
    ''' </summary>
    <Fact>
    Public Sub SaveInfo_EmptyTitle_WarnsAndSavesNothing()
        Run(Sub()
                Dim box = MakeBox("empty.box", "")
                Dim main = Start(box)
                main.txtTitle.Text = "   "
                main.txtInfo.Text = "text"
                Answer(Press("OK"))
                ' Enter in a blank title stays silent, so the queued OK waits for the menu Save,
                ' which does warn.
                Key(main.txtTitle, Keys.Enter)
                Assert.Empty(Shown)
                main.mnuSave.PerformClick()
                Assert.Equal({"You must enter Info Title"}, Shown)
                Assert.Equal(0, Notes(box).Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub LeavingTheTitle_SavesASavedNoteButNotANewOne()
        Run(Sub()
                Dim box = MakeBox("leave.box", "", "Old")
                Dim main = Start(box)
                ' Leaving the title of an already saved note writes the new title at once.
                main.lvInfo.Items(0).Selected = True
                main.txtTitle.Text = "Renamed"
                Raise(main.txtTitle, "LostFocus", EventArgs.Empty)
                Assert.Equal("Renamed", Notes(box).Rows(0)("Title"))

                ' After ToolStripMenuItem1, leaving the title of the unsaved note adds no row.
                main.ToolStripMenuItem1.PerformClick()
                main.txtTitle.Text = "Unsaved"
                Raise(main.txtTitle, "LostFocus", EventArgs.Empty)
                Assert.Equal(1, Notes(box).Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Delete_NoKeepsTheNoteAndDeletingTheLastSelectsNothing()
        Run(Sub()
                Dim box = MakeBox("last.box", "", "A", "B")
                Dim main = Start(box)
                main.lvInfo.Items(1).Selected = True
                ' No keeps the note on the first delete; Yes removes B on the second.
                Answer(Press("No"), Press("Yes"))
                main.DeleteInfoToolStripMenuItem.PerformClick()
                Assert.Equal("A,B", Titles(main))
                main.DeleteInfoToolStripMenuItem.PerformClick()
                Assert.Equal("A", Titles(main))
                ' Deleting the last item in the list selects nothing and empties the editor.
                Assert.Empty(main.lvInfo.SelectedItems)
                Assert.Equal("", main.txtTitle.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Search_TermWithAQuote_ByTheMagnifierAndClearedByTheEraser()
        Run(Sub()
                Dim main = Start(MakeBox("quote.box", "", "O'Brien", "Other"))
                ' The apostrophe must not break the search, which the magnifier runs just as Enter
                ' does.
                main.txtFind.Text = "O'B"
                main.btnSearch.PerformClick()
                Assert.Equal("O'Brien", Titles(main))
                main.btnClearSearch.PerformClick()
                Assert.Equal("O'Brien,Other", Titles(main))
                ' The eraser restores the full list and hides itself.
                Assert.False(main.btnClearSearch.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangePassword_BlankLeavesNoneAndCancelChangesNothing()
        Run(Sub()
                Dim box = MakeBox("blank.box", "old", "One")
                ' The answers are the open password, then Cancel on the first change, then a blank
                ' password on the second.
                Answer(Type("old", "OK"), Press("Cancel"), Type("", "OK"))
                Dim main = Start(box)
                main.ChangePasswordToolStripMenuItem.PerformClick()
                ' After the cancel, the old password still opens the box.
                Assert.Equal(1, Notes(box, "old").Rows.Count)
                main.ChangePasswordToolStripMenuItem.PerformClick()
                ' A blank password turns the file back into plain SQLite, and ConStr is rebuilt
                ' without a Password part.
                Assert.Equal("SQLite format 3", Text.Encoding.ASCII.GetString(File.ReadAllBytes(box), 0, 15))
                Assert.Equal("Data Source=" & box, ConStr)
            End Sub)
    End Sub
End Class
