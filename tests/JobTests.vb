<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>One test for each job of the program, driven through its own forms.</summary>
Public Class JobTests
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

    <Fact>
    Public Sub NewBox_WritesAnEncryptedBoxAndShowsTheEditor()
        Run(Sub()
                Dim main = Start()
                Dim box = Path.Combine(Folder, "notes.box")
                Answer(Type(box, "Save"), Type("secret", "OK"))
                main.NewBoxToolStripMenuItem.PerformClick()
                Assert.True(main.SplitContainer1.Visible)
                Assert.Equal(box, OpenBox)
                Assert.NotEqual("SQLite format 3", Text.Encoding.ASCII.GetString(File.ReadAllBytes(box), 0, 15))
                Assert.Equal(0, Notes(box, "secret").Rows.Count)
            End Sub)
    End Sub
End Class
