''' <summary>
''' Checks that frmCMain fills its t, dev_t and f fields from UserInfo.ini when shown, and that each
''' registration button saves all three. ShowMain, also used by the other test classes, creates and
''' shows the form, which the caller disposes.
''' </summary>
Public Class UserInfoTests

    Friend Shared Function ShowMain() As frmCMain
        Dim form As New frmCMain()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartFillsFieldsFromUserInfo()
        ' The dev_t value holds an equals sign, so the form must split each line at its first
        ' equals only and return TOKEN=1 whole.
        IO.File.WriteAllLines("UserInfo.ini", {"t=tag-22", "dev_t=TOKEN=1", "f=http://example.test/a.xsl"})
        Using form As frmCMain = ShowMain()
            Assert.Equal({"tag-22", "TOKEN=1", "http://example.test/a.xsl"}, {form.txt_t.Text, form.txt_dev_t.Text, form.txt_f.Text})
        End Using
    End Sub

    <Fact>
    Public Sub EachRegButtonSavesAllThreeFields()
        IO.File.WriteAllLines("UserInfo.ini", {"t=old", "dev_t=old", "f=xml"})
        Using form As frmCMain = ShowMain(), answerer As New MsgBoxAnswerer(DialogResult.OK)
            For Each button As Button In {form.btnReg_t, form.btnReg_dev_t, form.btnReg_f}
                form.txt_t.Text = button.Name & "-tag"
                form.txt_dev_t.Text = button.Name & "-token"
                form.txt_f.Text = button.Name & ".xsl"
                button.PerformClick()
                ' Whichever button is pressed, all three lines are written in the order t, dev_t,
                ' f.
                Assert.Equal({"t=" & button.Name & "-tag", "dev_t=" & button.Name & "-token", "f=" & button.Name & ".xsl"},
                             IO.File.ReadAllLines("UserInfo.ini"))
            Next
            Assert.Equal({"UserInfo", "UserInfo", "UserInfo"}, answerer.Captions)
        End Using
        ' A new form must read back the values that btnReg_f saved last.
        Using reopened As frmCMain = ShowMain()
            Assert.Equal({"btnReg_f-tag", "btnReg_f-token", "btnReg_f.xsl"}, {reopened.txt_t.Text, reopened.txt_dev_t.Text, reopened.txt_f.Text})
        End Using
    End Sub

End Class
