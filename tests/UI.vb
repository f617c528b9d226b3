''' <summary>
''' Runs a test as the program runs its forms: on an STA thread of its own, with no box open, in a
''' fresh folder that stands for the user's application data (where the last box is recorded); and
''' answers the modal dialogs it shows from a WinForms timer, as a user would.
''' </summary>
Public Module UI
    ''' <summary>Where the test keeps its boxes.</summary>
    Public Folder As String
    ''' <summary>The text of each dialog answered, in order (a message box's message).</summary>
    Public Shown As New List(Of String)

    Public Sub Run(body As Action)
        Folder = Path.Combine(Path.GetTempPath(), "InfoBoxTest-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Folder, "config"))
        OpenBox = "" : ConStr = "" : Shown.Clear()

        Dim failure As ExceptionDispatchInfo = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ExceptionDispatchInfo.Capture(ex)
                                Finally
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("A dialog was left unanswered.")
        Directory.Delete(Folder, True)
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Shows the main window as the program does at start, with the box given on the command line.</summary>
    Public Function Start(Optional box As String = "") As frmMain
        OpenBox = box
        Dim main As New frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Answers the modal dialogs that the next calls show, one step each, in order.</summary>
    Public Sub Answer(ParamArray steps() As Action(Of Form))
        Dim left As New Queue(Of Action(Of Form))(steps)
        Dim answered As Form = Nothing
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                ' A dialog that has its answer stays visible until its loop ends.
                                Dim dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso f IsNot answered)
                                If dlg Is Nothing Then Exit Sub
                                answered = dlg
                                AddHandler dlg.VisibleChanged, Sub() answered = Nothing
                                Dim message = dlg.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                Shown.Add(If(message Is Nothing, dlg.Text, message.GetValue(dlg)))
                                left.Dequeue()(dlg)
                                If left.Count = 0 Then tm.Dispose()
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>A step that presses the dialog's button with this text.</summary>
    Public Function Press(button As String) As Action(Of Form)
        Return Sub(dlg) All(dlg).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
    End Function

    ''' <summary>A step that types into the dialog's text box (a file dialog's file name), then presses a button.</summary>
    Public Function Type(text As String, button As String) As Action(Of Form)
        Return Sub(dlg)
                   All(dlg).First(Function(c) TypeOf c Is TextBox OrElse c.GetType Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown).Text = text
                   Press(button)(dlg)
               End Sub
    End Function

    ''' <summary>Makes a box file as CreateNewBox does, with a note for each title (its text is the title too).</summary>
    Public Function MakeBox(name As String, password As String, ParamArray titles() As String) As String
        Dim box = Path.Combine(Folder, name)
        SQLiteConnection.CreateFile(box)
        Using con As New SQLiteConnection("Data Source=" & box)
            con.Open()
            If password <> "" Then con.ChangePassword(password)
            Using cmd = con.CreateCommand()
                cmd.CommandText = "Create table Info(InfoID INTEGER PRIMARY KEY AUTOINCREMENT, Title VARCHAR(200), Info TEXT)"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "insert into Info(Title, Info) values(@t, @t)"
                cmd.Parameters.Add("@t", DbType.String)
                For Each title In titles
                    cmd.Parameters(0).Value = title
                    cmd.ExecuteNonQuery()
                Next
            End Using
        End Using
        Return box
    End Function

    ''' <summary>The titles that the main window lists, in order.</summary>
    Public Function Titles(main As frmMain) As String
        Return String.Join(",", main.lvInfo.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
    End Function

    ''' <summary>The notes in a box file, read apart from the program; throws when the password is wrong.</summary>
    Public Function Notes(box As String, Optional password As String = "") As DataTable
        Dim table As New DataTable
        Using con As New SQLiteConnection("Data Source=" & box & ";Synchronous=Full;Password=" & password)
            con.Open()
            Using da As New SQLiteDataAdapter("select * from Info order by Title", con)
                da.Fill(table)
            End Using
        End Using
        Return table
    End Function

    ''' <summary>Raises a control's own event, such as KeyDown or LostFocus, as Windows Forms does.</summary>
    Public Sub Raise(c As Control, name As String, e As EventArgs)
        GetType(Control).GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Public Sub Key(c As Control, keys As Keys)
        Raise(c, "KeyDown", New KeyEventArgs(keys))
    End Sub

    Public Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function
End Module
