Public Class Main

    ' The six box arrays of TextBox_ArraySet, bounds (7, 59): tab, then line.
    Friend TextBox_H(,), TextBox_M(,), TextBox_S(,), TextBox_X(,), TextBox_Y(,), TextBox_SS(,) As TextBox
    ' The name the next Save proposes; Save and Open set it.
    Private Initial_FileName As String

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CommonProgram.Registration_Check()
        If CommonProgram.UserPassword_Check = 1 Then Me.Text = Me.Text & " " & CommonProgram.User_Name
        ' Run here, not in the constructor: TextBox_ArraySet reads the default instance Main.
        CommonProgram.TextBox_ArraySet(TextBox_H, TextBox_M, TextBox_S, TextBox_X, TextBox_Y, TextBox_SS)
        For iTab = 0 To 7
            For i = 0 To 59
                Dim Line() As TextBox = Line_Boxes(iTab, i)
                For j = 0 To 5
                    Line(j).SetBounds(8 + 56 * j, 6 + 24 * i, If(j = 5, 300, 50), 20)
                    AddHandler Line(j).Enter, AddressOf TextBox_Enter
                Next
                TabControl1.TabPages(iTab).Controls.AddRange(Line)
            Next
        Next
    End Sub

    ' The H, M, S, X, Y and SS boxes of entry i of tab iTab.
    Private Function Line_Boxes(ByVal iTab As Integer, ByVal i As Integer) As TextBox()
        Return {TextBox_H(iTab, i), TextBox_M(iTab, i), TextBox_S(iTab, i), TextBox_X(iTab, i), TextBox_Y(iTab, i), TextBox_SS(iTab, i)}
    End Function

    Private Sub TextBox_Enter(sender As Object, e As EventArgs)
        CommonProgram.TextReverse(sender)
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        Dim N_Trade(7) As Integer
        Dim Trade_Time(7, 2, 59), Click_Position(7, 1, 59) As Integer
        Dim Send_String(7, 59) As String

        For iTab = 0 To 7
            ' A tab's entries run from the top down to its first line whose H box is empty.
            Do While N_Trade(iTab) < 60 AndAlso TextBox_H(iTab, N_Trade(iTab)).Text <> ""
                Dim i As Integer = N_Trade(iTab)
                Trade_Time(iTab, 0, i) = Val(TextBox_H(iTab, i).Text)
                Trade_Time(iTab, 1, i) = Val(TextBox_M(iTab, i).Text)
                Trade_Time(iTab, 2, i) = Val(TextBox_S(iTab, i).Text)
                Click_Position(iTab, 0, i) = Val(TextBox_X(iTab, i).Text)
                Click_Position(iTab, 1, i) = Val(TextBox_Y(iTab, i).Text)
                Send_String(iTab, i) = TextBox_SS(iTab, i).Text
                N_Trade(iTab) = i + 1
            Loop
        Next
        CommonProgram.Data_Save(TabControl1.TabCount, N_Trade, Trade_Time, Click_Position, Send_String, Initial_FileName)
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        Dim FileName As String = ""

        ' The filters of Data_Save; entry 0 is not read.
        CommonProgram.FileOpenDialog_Show(2, {"", "Data File", "All Files"}, {"", "dat", "*"}, 1, "Data File Open", FileName)
        If FileName = "" Then Exit Sub

        ' Read as Data_Save writes: the sequence number, the tab count, then each tab's entry count
        ' and its entries H,M,S,X,Y,"SS".
        Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("shift_jis"))
            sr.ReadLine()
            Dim N_Tab As Integer = Val(sr.ReadLine())
            For iTab = 0 To N_Tab - 1
                Dim N_Trade As Integer = Val(sr.ReadLine())
                For i = 0 To 59
                    ' The lines below the entries are cleared.
                    Dim Field() As String = {"", "", "", "", "", ""}
                    If i < N_Trade Then
                        ' At most 6 fields, so commas inside SS stay.
                        Field = sr.ReadLine().Split({","c}, 6)
                        CommonProgram.Delete_DoubleQuotation(Field(5))
                    End If
                    Dim Line() As TextBox = Line_Boxes(iTab, i)
                    For j = 0 To 5
                        Line(j).Text = Field(j)
                    Next
                Next
            Next
        End Using
        CommonProgram.GetFileOnlyName(FileName, Initial_FileName)
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem1.Click
        CommonProgram.Show_HTMLHelp(Me.Handle.ToInt32, Application.StartupPath & "\Mouse_Click.chm")
    End Sub

End Class
