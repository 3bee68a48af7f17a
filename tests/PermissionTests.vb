''' <summary>Password levels of InPW and the password change of OperateSet.</summary>
Public Class PermissionTests
    <Fact>
    Public Sub EachPasswordGrantsItsLevel()
        Harness.Run(Sub()
                        SetPasswords("eng", "t1", "t2")
                        Dim dialog As InPW = ALC700.My.MyProject.Forms.InPW
                        ' "eng", "t1" and "t2" grant levels 1, 2 and 3, while an unknown entry
                        ' drops the level to 0 and is the only one that shows the error message.
                        For Each pair In {Tuple.Create("eng", 1), Tuple.Create("t1", 2), Tuple.Create("t2", 3), Tuple.Create("nope", 0)}
                            Password = pair.Item1
                            dialog.ShowDialog()
                            Assert.Equal(pair.Item2, CInt(OperatePower))
                        Next
                        Assert.Equal({Info(info_Text.密码错误或无权操作)}, Messages.ToArray())
                        Password = Nothing
                        ' With no password entered, the dialog returns Cancel.
                        Assert.Equal(DialogResult.Cancel, dialog.ShowDialog())
                    End Sub)
    End Sub

    <Fact>
    Public Sub PermissionMenuChangesThatLevelsPassword()
        Harness.Run(Sub()
                        SetPasswords("eng", "t1", "t2")
                        Password = "t1"
                        ' Mismatched new entries are refused with one message, and the level's
                        ' password stays unchanged.
                        NewPassword = {"a", "b"}
                        Main.操作权限ToolStripMenuItem.PerformClick()
                        Assert.Equal({Info(info_Text.密码输入不一致)}, Messages.ToArray())
                        Assert.Equal("t1", OperatePW(0, 0))
                        Password = "t1"
                        NewPassword = {"new1", "new1"}
                        Main.操作权限ToolStripMenuItem.PerformClick()
                        ' Only the logged-in level's entry changes; the one at (1, 0) keeps its
                        ' value.
                        Assert.Equal("new1", OperatePW(0, 0))
                        Assert.Equal("eng", OperatePW(1, 0))
                        OperatePW(0, 0) = ""
                        ' Blanking the entry and reloading shows that the new password was saved,
                        ' not just held in memory.
                        ReadInitValue()
                        Assert.Equal("new1", OperatePW(0, 0))
                        ' Passwords are cleared and saved again, so the stored config ends without
                        ' them.
                        SetPasswords("", "", "")
                        SaveConfig()
                    End Sub)
    End Sub
End Class
