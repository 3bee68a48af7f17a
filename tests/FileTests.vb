''' <summary>The File and Module menus: new, model, open, save and print.</summary>
Public Class FileTests
    <Fact>
    Public Sub NewConfigReloadsTheModelDefaults()
        Harness.Run(Sub()
                        Dim file As String = IO.Path.Combine(Folder, "before-new.hgm")
                        Main.ALC704MenuItem.PerformClick()
                        ' The saved file begins with the model name, ALC704, which the last
                        ' assertion reads back.
                        Main.SaveConfigFile(file)
                        ' A local change that the new config has to discard.
                        IndataConfig(3) = CUShort(IndataConfig(3) + 5)
                        ' Starts a new ALC708 config: IndataConfig goes back to InitConfig, so
                        ' word 3 loses its +5, and the tree gets 10 pages.
                        Main.ALC708MenuItem1.PerformClick()
                        Assert.Equal("ALC708", InitValue(0))
                        Assert.Equal(InitConfig(3), IndataConfig(3))
                        Assert.Equal(10, Main.TreeView1.Nodes(0).Nodes.Count)
                        Assert.True(Main.ALC708MenuItem.Checked)
                        ' A new config has no file: Save asks for a name, here cancelled.
                        Answer = DialogResult.Cancel
                        Main.SaveToolStripMenuItem.PerformClick()
                        ' The file still begins with ALC704, so the cancelled Save wrote nothing
                        ' over the earlier file.
                        Assert.Equal("ALC704", IO.File.ReadAllLines(file)(0))
                    End Sub)
    End Sub

    <Fact>
    Public Sub ModelMenuSwitchesModelAndTree()
        Harness.Run(Sub()
                        ' ALC704 puts 9 pages under the root node and ALC708 puts 10, and only the
                        ' chosen model's item is checked.
                        Main.ALC704MenuItem.PerformClick()
                        Assert.Equal("ALC704", InitValue(0))
                        Assert.True(Main.ALC704MenuItem.Checked)
                        Assert.False(Main.ALC708MenuItem.Checked)
                        Assert.Equal(9, Main.TreeView1.Nodes(0).Nodes.Count)
                        Main.ALC708MenuItem.PerformClick()
                        Assert.Equal(10, Main.TreeView1.Nodes(0).Nodes.Count)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SavedConfigOpensAgainUnchanged()
        Harness.Run(Sub()
                        Dim file As String = IO.Path.Combine(Folder, "roundtrip.hgm")
                        Main.ALC708MenuItem1.PerformClick()
                        IndataConfig(100) = 4242
                        ' The timer page, reloaded below, clears the day when no timer mode is set.
                        IndataConfig(201) = 0
                        Main.SaveConfigFile(file)
                        Assert.Contains(Info(info_Text.文件保存成功), Messages)
                        ' Clone copies the array, so this snapshot keeps the saved words through
                        ' the edits below.
                        Dim saved() As UInt16 = CType(IndataConfig.Clone(), UInt16())
                        ' Both a word and the model change after saving, so OpenConfig has to
                        ' restore them.
                        IndataConfig(100) = 1
                        Main.ALC704MenuItem.PerformClick()
                        ' The timer page open under the root node must not write its values over the file's.
                        Dim page As Frm_GSM = CType(Harness.Open(Main.TreeView1.Nodes(0).Nodes(7)), Frm_GSM)
                        ' A changed date that would reach IndataConfig if the page wrote its
                        ' values back during the open, breaking the equality checked below.
                        page.DateTimePicker33.Value = New Date(2013, 9, 8, 20, 30, 0)
                        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0)
                        Main.OpenConfig(file)
                        Assert.Equal("ALC708", InitValue(0))
                        ' Assert.Equal compares the two arrays word by word, so every one of the
                        ' file's words has to come back.
                        Assert.Equal(saved, IndataConfig)
                        Assert.True(Main.ALC708MenuItem.Checked)
                        ' The tree rebuilt under the selected root opens no other page.
                        Assert.Same(page, Main.fr)
                    End Sub)
    End Sub

    <Fact>
    Public Sub FileOfAnotherTypeIsRefused()
        Harness.Run(Sub()
                        ' Two bad files follow: one with a foreign first line, and one with the
                        ' right model line but a word that is not a number.
                        Dim file As String = IO.Path.Combine(Folder, "other.hgm")
                        IO.File.WriteAllLines(file, {"HELLO", "1", "2"})
                        Dim before() As UInt16 = CType(IndataConfig.Clone(), UInt16())
                        Main.OpenConfig(file)
                        ' Exactly one message, the type error, is shown, and IndataConfig still
                        ' equals the snapshot.
                        Assert.Equal({Info(info_Text.文件类型错误)}, Messages.ToArray())
                        Assert.Equal(before, IndataConfig)
                        IO.File.WriteAllLines(file, {"ALC704", "1", "x"})
                        ' The model line passes this time, so the error comes from "x", and the
                        ' config is left as it was.
                        Main.OpenConfig(file)
                        Assert.Contains(Info(info_Text.打开文件时出错), Messages)
                        Assert.Equal(before, IndataConfig)
                    End Sub)
    End Sub

    <Fact>
    Public Sub PrintWritesTheListingAndPreviewsIt()
        Harness.Run(Sub()
                        Main.ALC708MenuItem1.PerformClick()
                        ' Cleared after the new config so that only messages from printing are
                        ' counted.
                        Messages.Clear()
                        ' Selects English names, which the listing lines below expect.
                        InitValue(1) = 1
                        Main.打印PToolStripMenuItem.PerformClick()
                        Assert.Empty(Messages)
                        Dim lines() As String = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "PrintConfigTemp.hgm"))
                        Assert.EndsWith("=ALC708", lines(0))
                        ' The listing has 448 lines: the model line plus 447 settings, with
                        ' indexes 0 to 446.
                        Assert.Equal(448, lines.Length)
                        ' Line i + 1 lists setting i.
                        Assert.StartsWith("Battery Bank Normal Stop SetVal=", lines(398))
                        ' lines(399) is setting 398, the same index that GetName takes below in
                        ' Chinese.
                        Assert.StartsWith("Module Power On Mode=", lines(399))
                        ' Switches back to Chinese; after Fun_Name_init, GetName(398) gives the
                        ' Chinese name, and the tests that follow see Chinese.
                        InitValue(1) = 0
                        Fun_Name_init()
                        Assert.Equal("模块上电模式", GetName(398))
                    End Sub)
    End Sub
End Class
