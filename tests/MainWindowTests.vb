Public Class MainWindowTests

    ' The window as the program makes it: the default instance, shown, so its Load has run.
    Private Shared Function ShownMain() As Main
        Dim Form As Main = Global.Mouse_Click.My.MyProject.Forms.Main
        Form.Show()
        Return Form
    End Function

    <Fact>
    Public Sub Load_PlacesEachEntryOnItsTabAndLine()
        Dim Form = ShownMain()
        Assert.Equal(8, Form.TabControl1.TabCount)
        Assert.Same(Form.TextBox_H205, Form.TextBox_H(2, 4))
        Assert.Same(Form.TabControl1.TabPages(2), Form.TextBox_H205.Parent)
        Assert.Same(Form.TabControl1.TabPages(2), Form.TextBox_SS(2, 4).Parent)
        Assert.Equal(Form.TextBox_H(2, 4).Top, Form.TextBox_SS(2, 4).Top)
        ' Entry i is on line i: the lines go down in the order of the entries.
        For i = 1 To 59
            Assert.True(Form.TextBox_H(2, i - 1).Top < Form.TextBox_H(2, i).Top)
        Next
    End Sub

End Class
