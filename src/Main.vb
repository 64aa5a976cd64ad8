Public Class Main

    ' The six box arrays of TextBox_ArraySet, bounds (7, 59): tab, then line.
    Friend TextBox_H(,), TextBox_M(,), TextBox_S(,), TextBox_X(,), TextBox_Y(,), TextBox_SS(,) As TextBox

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CommonProgram.Registration_Check()
        If CommonProgram.UserPassword_Check = 1 Then Me.Text = Me.Text & " " & CommonProgram.User_Name
        ' Run here, not in the constructor: TextBox_ArraySet reads the default instance Main.
        CommonProgram.TextBox_ArraySet(TextBox_H, TextBox_M, TextBox_S, TextBox_X, TextBox_Y, TextBox_SS)
        For iTab = 0 To 7
            For i = 0 To 59
                Dim Line() As TextBox = {TextBox_H(iTab, i), TextBox_M(iTab, i), TextBox_S(iTab, i),
                                         TextBox_X(iTab, i), TextBox_Y(iTab, i), TextBox_SS(iTab, i)}
                For j = 0 To 5
                    Line(j).SetBounds(8 + 56 * j, 6 + 24 * i, If(j = 5, 300, 50), 20)
                Next
                TabControl1.TabPages(iTab).Controls.AddRange(Line)
            Next
        Next
    End Sub

End Class
