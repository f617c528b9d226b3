' Main window of a note keeper that stores titled rich-text entries in a SQLite "box" file, which
' can carry a password. Opening or creating a box sets OpenBox and ConStr, and an empty OpenBox
' means no box is open. ReadBox then fills lvInfo from the Info table, filtered by Search. Picking
' a list item loads that row into txtTitle and txtInfo through GetInfo, and SaveInfo writes it
' back. CurrentInfoID tells SaveInfo whether to insert or update. The path of the last box opened
' through OpenABox is kept in a small text file and reopened at startup.
Imports System.IO
Imports System.Data.SQLite

Public Class frmMain
    ''' <summary>
    ''' InfoID of the entry in the editor; 0 marks a new entry not yet saved. SaveInfo inserts on 0
    ''' and updates otherwise, and ReadBox uses it to highlight the matching row after a reload.
    ''' </summary>
    Private CurrentInfoID As Integer

    ''' <summary>
    ''' Password from the latest prompt; it is appended to ConStr so later connections can open the
    ''' box.
    ''' </summary>
    Private Pwd As String

    ''' <summary>
    ''' Current filter text for ReadBox; empty lists every entry. Enter in txtFind or btnSearch sets
    ''' it, and emptying txtFind clears it.
    ''' </summary>
    Private Search As String

    ''' <summary>
    ''' Address opened when pbAd is clicked; LoadAd sets it together with the image.
    ''' </summary>
    Private AdLink As String

    Private ClearingPlaceholder As Boolean
    Private FillingFonts As Boolean
    Private myReader As StringReader

    ''' <summary>
    ''' Text file holding the path of the last box that OpenABox opened; OpenLastBox reads it at
    ''' startup.
    ''' </summary>
    Private LastBoxSavePath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\InfoBox\LastBox.txt"

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Exact match on Keys.Control, so Ctrl+Shift+F does not move focus.
        If e.Modifiers = Keys.Control AndAlso e.KeyCode = Keys.F Then
            txtFind.Focus()
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The box controls stay hidden until ReadBox shows them after a box opens.
        SplitContainer1.Visible = False

        BoxToolStripMenuItem.Visible = False

        CloseBoxToolStripMenuItem.Enabled = False

        'populate font
        Dim ifc As New System.Drawing.Text.InstalledFontCollection
        Dim myFonts As FontFamily() = ifc.Families
        ' FillingFonts stays True while the font list fills, so selecting "Arial" below makes
        ' cmbFont_SelectedIndexChanged return early instead of restyling txtInfo.
        FillingFonts = True
        For Each thisFont As FontFamily In myFonts
            cmbFont.Items.Add(thisFont.Name)
        Next
        cmbFont.SelectedItem = "Arial"
        FillingFonts = False

        LoadAd()

        ' The form is shown and pending messages are handled before any box opens, so the window
        ' is on screen before OpenABox shows a password prompt or error.
        Me.Show()
        Application.DoEvents()

        ' A box path already in OpenBox is opened directly; otherwise the remembered last box is
        ' tried.
        If OpenBox = "" Then
            OpenLastBox()
        Else
            OpenABox(OpenBox)
        End If
    End Sub

    ''' <summary>
    ''' Picks one image and link pair at random for pbAd; Button1 calls it again to rotate.
    ''' </summary>
    Private Sub LoadAd()
        Dim Ads() As String = {"uMarkAd2", "uMarkAd3", "uMarkAd1", "PhotoJoinerAd1"}
        Dim SelectedTemplate As String

        Dim x As Integer
        Dim num As New Random
        ' Next with an upper bound of Ads.Length yields 0 to 3, one index for each entry in Ads.
        x = num.Next(0, Ads.Length)
        If x > Ads.Length - 1 Then x = 0
        SelectedTemplate = Ads(x)

        Select Case SelectedTemplate
            Case "uMarkAd1"
                pbAd.Image = My.Resources.uMarkAd1
                AdLink = "http://www.vendor.example/Products/uMark/Default.aspx?o=IB"
            Case "uMarkAd2"

                pbAd.Image = My.Resources.uMarkAd2
                AdLink = "http://www.vendor.example/Products/uMark/Default.aspx?o=IB"
            Case "uMarkAd3"

                pbAd.Image = My.Resources.uMarkAd3
                AdLink = "http://www.vendor.example/Products/uMark/Default.aspx?o=IB"
            Case "PhotoJoinerAd1"

                pbAd.Image = My.Resources.PhotoJoinerAd1
                AdLink = "http://www.photo-tool.example/?utm_source=InfoBox"
            Case Else
                pbAd.Image = My.Resources.uMarkAd2
                AdLink = "http://www.vendor.example/Products/uMark/Default.aspx?o=IB"
        End Select
    End Sub

    Private Sub NewBoxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBoxToolStripMenuItem.Click
        CreateNewBox()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End

    End Sub

    ''' <summary>
    ''' Rebuilds the entry list from the database and shows the box controls. It runs after every
    ''' open, create, save, delete and search, so the list always reflects the last change made
    ''' here.
    ''' </summary>
    Private Sub ReadBox()
        Me.Text = "Landaren InfoBox - " & Path.GetFileNameWithoutExtension(OpenBox)

        lvInfo.Items.Clear()

        Dim SQLStr As String

        If Search = "" Then
            SQLStr = "select * from Info order by Title asc"

            btnClearSearch.Visible = False
        Else
            ' The pattern matches anywhere in the title or body; "it's" becomes '%it''s%' with the
            ' doubled quote. Info holds the RTF markup that SaveInfo stores, so the body match
            ' runs against that markup, not only the visible text.
            SQLStr = "select * from Info where Title like '%" & Search.Replace("'", "''") & "%' or Info like '%" & Search.Replace("'", "''") & "%' order by Title asc"

            btnClearSearch.Visible = True
        End If

        Dim DT As DataTable = DB.ExecuteDataQuery(SQLStr)

        Dim Dr As DataRow, li As ListViewItem

        If DT.Rows.Count > 0 Then

            For Each Dr In DT.Rows
                li = New ListViewItem(Dr("Title").ToString, 0)
                li.Tag = Dr("InfoID")

                ' Keeps the entry being edited highlighted after the list is rebuilt.
                If CurrentInfoID = Dr("InfoID") Then
                    li.Selected = True
                End If

                lvInfo.Items.Add(li)
            Next
        End If

        SplitContainer1.Visible = True

        BoxToolStripMenuItem.Visible = True

        CloseBoxToolStripMenuItem.Enabled = True

        ' The list now matches the database, so saving stays disabled until the title or body
        ' changes again.
        btnSave.Enabled = False
        mnuSave.Enabled = False

        ' Panel1 is the start panel shown while no box is open.
        Panel1.Visible = False
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        CreateNewInfo()
    End Sub

    Private Sub txtTitle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTitle.KeyDown
        ' Enter saves only when the title is not blank; a blank title would only raise SaveInfo's
        ' warning.
        If e.KeyCode = Keys.Enter And Not txtTitle.Text.Trim = "" Then
            SaveInfo()
        End If
    End Sub

    Private Sub txtTitle_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.LostFocus
        ' btnSave.Enabled is the unsaved-changes flag, so leaving the title autosaves an existing
        ' entry that has edits. A new entry (ID 0) is not saved this way.
        If CurrentInfoID <> 0 And btnSave.Enabled = True Then SaveInfo()
    End Sub

    Private Sub txtTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        btnSave.Enabled = True
        mnuSave.Enabled = True
    End Sub

    Private Sub txtInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInfo.KeyDown
        If e.Modifiers = Keys.Control Then

            Select Case e.KeyCode

                Case Keys.B
                    btnBold_Click(Me, New EventArgs)
                Case Keys.I

                    btnItalic_Click(Me, New EventArgs)
                Case Keys.U

                    btnUnderline_Click(Me, New EventArgs)

            End Select
        End If
    End Sub

    Private Sub txtInfo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInfo.TextChanged
        btnSave.Enabled = True
        mnuSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears the editor for a new entry; setting CurrentInfoID to 0 makes the next SaveInfo
    ''' insert. Does nothing while no box is open.
    ''' </summary>
    Private Sub CreateNewInfo()
        If OpenBox = "" Then Exit Sub

        txtTitle.Text = ""
        txtInfo.Text = ""

        CurrentInfoID = 0

        ' Clearing the text boxes raised TextChanged and enabled saving, so it is turned off again
        ' afterwards.
        btnSave.Enabled = False
        mnuSave.Enabled = False

        txtTitle.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveInfo()
    End Sub

    Private Sub OpenBoxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenBoxToolStripMenuItem.Click
        OpenExistingBox()
    End Sub

    Private Sub CloseBoxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBoxToolStripMenuItem.Click
        CloseBox()
    End Sub

    ''' <summary>
    ''' Forgets the open box and its connection string, hides the box controls and shows the start
    ''' panel.
    ''' </summary>
    Private Sub CloseBox()
        OpenBox = ""
        ConStr = ""

        BoxToolStripMenuItem.Visible = False

        SplitContainer1.Visible = False

        Panel1.Visible = True

        Me.Text = "Landaren InfoBox"

        CloseBoxToolStripMenuItem.Enabled = False

        CreateNewInfo()
    End Sub

    ''' <summary>
    ''' Needs an open box and a non-blank title. The body is stored as RTF so formatting survives,
    ''' then ReadBox refreshes the list so a changed title shows and sorts at once.
    ''' </summary>
    Private Sub SaveInfo()
        If OpenBox = "" Then Exit Sub

        If txtTitle.Text.Trim = "" Then
            MsgBox("You must enter Info Title", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim SQLStr As String

        ' Caret position is kept so typing can go on where it was after the reload.
        Dim Loc As Integer = txtInfo.SelectionStart

        If CurrentInfoID = 0 Then '' new

            ' Title is trimmed and quotes doubled: Bob's list is stored from 'Bob''s list'.
            SQLStr = String.Format("Insert into Info(Title,Info) values('{0}','{1}')", txtTitle.Text.Trim.Replace("'", "''"), txtInfo.Rtf.Trim.Replace("'", "''"))
            ' Only the insert passes True, and the returned value is kept as the new entry's ID,
            ' so later saves of the same entry take the update branch.
            CurrentInfoID = DB.ExecuteQuery(SQLStr, True)
        Else '' update
            SQLStr = String.Format("update Info set Title='{0}',Info='{1}' where InfoID={2}", txtTitle.Text.Trim.Replace("'", "''"), txtInfo.Rtf.Trim.Replace("'", "''"), CurrentInfoID)

            DB.ExecuteQuery(SQLStr, False)
        End If

        btnSave.Enabled = False
        ReadBox()

        txtInfo.SelectionStart = Loc
    End Sub

    ''' <summary>
    ''' Opens a box in two tries: first without a password, then with one typed into InputPassword.
    ''' If both fail, the state is reset and the start panel returns. On success the path is
    ''' remembered, the list loads and the editor starts a new entry.
    ''' </summary>
    Private Sub OpenABox(ByVal BoxPath As String)

        ' try to open with no password
        Try
            ' Set before the test so the password prompt can name the box; cleared again if both
            ' tries fail.
            OpenBox = BoxPath

            ' Synchronous=Full (SQLite's own default) makes Open read the file, so a missing or
            ' wrong password throws here.
            ConStr = "Data Source=" & OpenBox & ";Synchronous=Full"

            Dim con As New SQLiteConnection(ConStr)

            con.Open()

            con.Close()

        Catch ex As Exception

            ' open with password
            Try
                InputPassword.Title = "Enter a password for the box " & OpenBox

                If InputPassword.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Pwd = InputPassword.Password
                Else
                    ' Cancelling the prompt still makes the second try, with an empty password; if
                    ' that fails the error message follows.
                    Pwd = ""
                End If

                ' The password is added to the connection string from the first try, so it becomes
                ' Data Source, Synchronous=Full, then Password.
                ConStr = ConStr & ";Password=" & Pwd

                Dim con As New SQLiteConnection(ConStr)

                con.Open()

                con.Close()

            Catch ex1 As Exception
                MsgBox("Can't open the Box!", MsgBoxStyle.Exclamation)
                OpenBox = ""
                ConStr = ""
                Panel1.Visible = True
                Exit Sub
            End Try
        End Try

        ' Any error here is ignored; it only means the box will not be reopened at the next start.
        Try
            If Directory.Exists(Path.GetDirectoryName(LastBoxSavePath)) = False Then
                Directory.CreateDirectory(Path.GetDirectoryName(LastBoxSavePath))
            End If

            ' Overwrites the file with just the path and no newline, which OpenLastBox reads back
            ' whole.
            Using sw As New StreamWriter(LastBoxSavePath, False)
                sw.Write(OpenBox)
                sw.Close()
            End Using
        Catch ex As Exception

        End Try

        ReadBox()

        CreateNewInfo()

        txtTitle.Focus()
    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves the current box open.
    ''' </summary>
    Private Sub OpenExistingBox()
        Dim OFD As New OpenFileDialog
        OFD.Title = "Open an existing Box"
        OFD.Filter = "InfoBox Box|*.box"
        If OFD.ShowDialog = Windows.Forms.DialogResult.OK Then

            OpenABox(OFD.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Makes a new box file. A blank answer to the password prompt, which a cancelled InputBox also
    ''' gives, means no password. The password is set on the open connection before the table
    ''' exists, and added to ConStr so later connections can open the file. The new box is
    ''' remembered as the last box only once it is opened through OpenABox.
    ''' </summary>
    Private Sub CreateNewBox()
        Dim SFD As New SaveFileDialog
        SFD.Title = "Create New Box"
        SFD.Filter = "InfoBox Box|*.box"
        If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then

            Pwd = InputBox("Enter a password for the new box", "Set Password")

            ' The dialog's overwrite prompt comes first; CreateFile then replaces any chosen file
            ' with an empty one.
            SQLiteConnection.CreateFile(SFD.FileName)

            OpenBox = SFD.FileName
            ConStr = "Data Source=" & OpenBox

            Dim cmd As SQLiteCommand

            Dim con As New SQLiteConnection(ConStr)

            con.Open()

            If Not Pwd.Trim = "" Then
                con.ChangePassword(Pwd)
                ConStr = ConStr & ";Password=" & Pwd
            End If

            cmd = con.CreateCommand()

            ' InfoID is the key stored in each list item's Tag; Info holds the RTF body.
            cmd.CommandText = "Create table Info(InfoID INTEGER PRIMARY KEY AUTOINCREMENT, Title VARCHAR(200), Info TEXT)"
            cmd.ExecuteNonQuery()

            con.Close()

            ReadBox()

            CreateNewInfo()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        CreateNewInfo()
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        SaveInfo()
    End Sub

    Private Sub lvInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvInfo.KeyDown
        ' Delete acts only with exactly one entry selected, which DeleteInfo relies on.
        If e.KeyCode = Keys.Delete And lvInfo.SelectedItems.Count = 1 Then
            DeleteInfo()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected entry after confirmation and then selects the entry that moved into its
    ''' place. Deleting index 2 of 5 leaves 4 items and selects the next one. Deleting index 4 of 5
    ''' leaves nothing selected.
    ''' </summary>
    Private Sub DeleteInfo()
        If MsgBox("Are you sure you want to delete info " & lvInfo.SelectedItems(0).Text, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The index is read before ReadBox rebuilds the list and drops the selection.
            Dim SelectedIndex As Integer = lvInfo.SelectedIndices(0)

            Dim SQLStr As String = "delete from Info where InfoID=" & lvInfo.SelectedItems(0).Tag
            DB.ExecuteQuery(SQLStr, False)

            ReadBox()

            ' During the reload CurrentInfoID still held the deleted ID, which matches no row;
            ' this resets it to 0 and clears the editor.
            CreateNewInfo()

            lvInfo.Focus()

            If SelectedIndex < lvInfo.Items.Count Then
                ' Selecting the item raises SelectedIndexChanged, which loads that entry into the
                ' editor.
                lvInfo.Items(SelectedIndex).Selected = True
            End If
        End If
    End Sub

    Private Sub lvInfo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvInfo.SelectedIndexChanged
        ' Only a single selection loads an entry; when nothing is selected the editor keeps its
        ' content.
        If lvInfo.SelectedItems.Count = 1 Then
            CurrentInfoID = lvInfo.SelectedItems(0).Tag

            GetInfo()
        End If
    End Sub


    ''' <summary>
    ''' Loads the row for CurrentInfoID into the editor. The body is first applied as RTF, and text
    ''' that is not valid RTF makes that fail, so it is shown as plain text instead.
    ''' </summary>
    Private Sub GetInfo()
        If CurrentInfoID = 0 Then Exit Sub

        Dim SQLStr As String = "Select * from Info where InfoID=" & CurrentInfoID

        Dim DT As DataTable = DB.ExecuteDataQuery(SQLStr)

        If DT.Rows.Count = 1 Then
            txtTitle.Text = DT.Rows(0)("Title")

            Try
                txtInfo.Rtf = DT.Rows(0)("Info")
            Catch ex As Exception
                txtInfo.Text = DT.Rows(0)("Info")
            End Try


            ' These follow the loading because setting the text boxes raises TextChanged, which
            ' would otherwise leave the entry marked as changed.
            btnSave.Enabled = False
            mnuSave.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reopens the box path stored by OpenABox. The start panel shows when either the record or the
    ''' box file is missing.
    ''' </summary>
    Private Sub OpenLastBox()
        If File.Exists(LastBoxSavePath) Then
            Dim LastFile As String

            Dim r As StreamReader = New StreamReader(LastBoxSavePath)
            ' The whole file is taken as the path, so any extra text or newline makes the
            ' File.Exists check below fail.
            LastFile = r.ReadToEnd

            r.Close()
            r.Dispose()

            If File.Exists(LastFile) Then
                OpenABox(LastFile) ''open a box
            Else
                Panel1.Visible = True
            End If
        Else
            Panel1.Visible = True
        End If
    End Sub

    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

    End Sub

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the single title column as wide as the list.
        lvInfo.Columns(0).Width = lvInfo.ClientSize.Width

        ' 250 matches pbAd's height; for a 658-pixel container the splitter goes to 658 - 250 - 7
        ' = 401. A container too short for that (a minimized or short window) leaves it where it is.
        If SplitContainer4.Height - 250 - 7 >= SplitContainer4.Panel1MinSize Then SplitContainer4.SplitterDistance = SplitContainer4.Height - 250 - 7

        ' Centres the start panel using the form's outer size: a 300-wide panel on an 800-wide
        ' form gets Left 250.
        Panel1.Left = (Me.Width - Panel1.Width) / 2

        Panel1.Top = (Me.Height - Panel1.Height) / 2
    End Sub

    Private Sub SplitContainer1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ' Refits the column when the splitter changes the list's width.
        If lvInfo.Columns.Count = 1 Then
            lvInfo.Columns(0).Width = lvInfo.ClientSize.Width
        End If
    End Sub

    Private Sub AddNewInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewInfoToolStripMenuItem.Click
        CreateNewInfo()
    End Sub

    Private Sub DeleteInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteInfoToolStripMenuItem.Click
        If lvInfo.SelectedItems.Count = 1 Then
            DeleteInfo()
        End If
    End Sub

    Private Sub CloseInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseInfoToolStripMenuItem.Click
        CloseBox()
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        ' Only with a box open; the title names the box before frmChangePassword shows as a modal
        ' dialog.
        If OpenBox = "" Then Exit Sub

        frmChangePassword.Title = "Change Password for " & OpenBox

        frmChangePassword.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        frmAbout.ShowDialog()

    End Sub

    Private Sub txtFind_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.GotFocus
        ' "Find..." is placeholder text shown while txtFind is empty and unfocused; focusing
        ' removes it.
        If txtFind.Text.Trim = "Find..." Then
            ' ClearingPlaceholder stops the removal of the placeholder from being taken as a cleared
            ' search and reloading the list.
            ClearingPlaceholder = True
            txtFind.Text = ""
            ClearingPlaceholder = False
        End If
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown
        ' Enter searches unless the box is blank or shows the placeholder. Escape empties it, and
        ' txtFind_TextChanged then clears the search and reloads the full list.
        If e.KeyCode = Keys.Enter And Not _
            txtFind.Text.Trim = "" And Not txtFind.Text = "Find..." Then
            Search = txtFind.Text.Trim

            ReadBox()
        ElseIf e.KeyCode = Keys.Escape Then
            txtFind.Text = ""
        End If
    End Sub

    Private Sub txtFind_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.LostFocus
        If txtFind.Text.Trim = "" Then
            ' Putting the placeholder back raises TextChanged with non-blank text, so no reload
            ' happens.
            txtFind.Text = "Find..."
        End If
    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        If ClearingPlaceholder = True Then Exit Sub

        ' Typing does not search by itself; only a box left blank clears Search and reloads every
        ' entry.
        If txtFind.Text.Trim = "" Then
            Search = ""
            ReadBox()
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Opens the how-to page with the system's default handler.
        Process.Start("http://www.vendor.example/Products/InfoBox/HowTo.aspx?o=InfoBox")
    End Sub

    Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click
        ' When the selection mixes fonts, SelectionFont is Nothing. Every statement that reads it
        ' then fails and is skipped under On Error Resume Next, so the selection stays as it was.
        On Error Resume Next

        ' Style values are the FontStyle flags Bold, Italic and Underline, added together. Each
        ' button flips only its own flag and keeps the other two; Strikeout is dropped.
        Dim BoldStyle As Integer

        If txtInfo.SelectionFont.Bold = True Then
            BoldStyle = 0
        Else
            BoldStyle = FontStyle.Bold
        End If

        Dim ItalicStyle As Integer = 0

        If txtInfo.SelectionFont.Italic = True Then
            ItalicStyle = FontStyle.Italic
        End If

        Dim UnderlineStyle As Integer = 0

        If txtInfo.SelectionFont.Underline = True Then
            UnderlineStyle = FontStyle.Underline
        End If

        ' Example: an italic, not bold selection gives 1 + 2 + 0 = 3, bold and italic.
        txtInfo.SelectionFont = (New Font(txtInfo.SelectionFont, BoldStyle + ItalicStyle + UnderlineStyle))

    End Sub

    ''' <summary>
    ''' Flips italic and keeps bold and underline; a bold italic selection becomes 1 + 0 + 0 = 1,
    ''' bold only.
    ''' </summary>
    Private Sub btnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic.Click
        On Error Resume Next

        Dim BoldStyle As Integer = 0

        If txtInfo.SelectionFont.Bold = True Then
            BoldStyle = FontStyle.Bold
        End If

        Dim ItalicStyle As Integer
        If txtInfo.SelectionFont.Italic = True Then

            ItalicStyle = 0
        Else
            ItalicStyle = FontStyle.Italic
        End If

        Dim UnderlineStyle As Integer = 0

        If txtInfo.SelectionFont.Underline = True Then
            UnderlineStyle = FontStyle.Underline
        End If

        txtInfo.SelectionFont = (New Font(txtInfo.SelectionFont, BoldStyle + ItalicStyle + UnderlineStyle))
    End Sub

    ''' <summary>
    ''' Flips underline and keeps bold and italic; a plain selection becomes 0 + 0 + 4 = 4,
    ''' underline only.
    ''' </summary>
    Private Sub btnUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnderline.Click
        On Error Resume Next

        Dim BoldStyle As Integer = 0

        If txtInfo.SelectionFont.Bold = True Then
            BoldStyle = FontStyle.Bold
        End If

        Dim ItalicStyle As Integer = 0

        If txtInfo.SelectionFont.Italic = True Then
            ItalicStyle = FontStyle.Italic
        End If

        Dim UnderlineStyle As Integer

        If txtInfo.SelectionFont.Underline = True Then
            UnderlineStyle = 0
        Else
            UnderlineStyle = FontStyle.Underline

        End If

        txtInfo.SelectionFont = (New Font(txtInfo.SelectionFont, BoldStyle + ItalicStyle + UnderlineStyle))
    End Sub

    ''' <summary>
    ''' Applies the chosen family to the selection, keeping its size in points and its bold, italic
    ''' and underline.
    ''' </summary>
    Private Sub cmbFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFont.SelectedIndexChanged
        On Error Resume Next

        If FillingFonts = True Then Exit Sub

        Dim BoldStyle As Integer = 0

        If txtInfo.SelectionFont.Bold = True Then
            BoldStyle = FontStyle.Bold
        End If

        Dim ItalicStyle As Integer = 0
        If txtInfo.SelectionFont.Italic = True Then
            ItalicStyle = FontStyle.Italic
        End If

        Dim UnderlineStyle As Integer = 0

        If txtInfo.SelectionFont.Underline = True Then
            UnderlineStyle = FontStyle.Underline
        End If

        txtInfo.SelectionFont = (New Font(cmbFont.Text, txtInfo.SelectionFont.SizeInPoints, BoldStyle + ItalicStyle + UnderlineStyle, GraphicsUnit.Point))

    End Sub

    ''' <summary>
    ''' Applies the chosen size and keeps family and style; text that is not a number makes CSng
    ''' fail, and the selection is left unchanged.
    ''' </summary>
    Private Sub cmbFontSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFontSize.SelectedIndexChanged
        On Error Resume Next

        If FillingFonts = True Then Exit Sub

        Dim BoldStyle As Integer = 0

        If txtInfo.SelectionFont.Bold = True Then
            BoldStyle = FontStyle.Bold
        End If

        Dim ItalicStyle As Integer = 0

        If txtInfo.SelectionFont.Italic = True Then
            ItalicStyle = FontStyle.Italic
        End If

        Dim UnderlineStyle As Integer = 0

        If txtInfo.SelectionFont.Underline = True Then
            UnderlineStyle = FontStyle.Underline
        End If

        txtInfo.SelectionFont = (New Font(txtInfo.SelectionFont.FontFamily, CSng(cmbFontSize.Text), BoldStyle + ItalicStyle + UnderlineStyle, GraphicsUnit.Point))
    End Sub

    ''' <summary>
    ''' Colours only the selected text; cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        Dim MyDialog As ColorDialog = New ColorDialog

        If MyDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

            txtInfo.SelectionColor = MyDialog.Color

        End If

        MyDialog.Dispose()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Same rules as pressing Enter in txtFind.
        If Not txtFind.Text.Trim = "" And Not txtFind.Text = "Find..." Then
            Search = txtFind.Text.Trim
            ReadBox()
        End If

    End Sub

    Private Sub btnClearSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSearch.Click
        ' The search itself is cleared by txtFind_TextChanged, which sees the empty box.
        txtFind.Text = ""
    End Sub

    Private Sub pbAd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAd.Click
        ' AdLink always holds a link here because Form Load calls LoadAd.
        Process.Start(AdLink)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Draws again at random, so the same ad can come back.
        LoadAd()
    End Sub

    Private Sub btnOpenBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenBox.Click
        OpenExistingBox()
    End Sub

    Private Sub btnNewBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewBox.Click
        CreateNewBox()
    End Sub
End Class
