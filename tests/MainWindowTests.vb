''' <summary>
''' Drives the Main window through its own menu items, then checks its boxes, the file Save writes
''' and what Open reads back. Each test takes a new shown window from ShownMain and fills lines with
''' Fill. It arms Answer for the modal file dialog or message box before the click that opens it,
''' because that click does not return until the dialog closes. Entry reads a line back as six texts
''' in the order Fill writes them.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' The data file is read in the same Shift_JIS encoding that Open uses, so the Japanese SS text
    ''' checked below compares equal.
    ''' </summary>
    Private Shared ReadOnly ShiftJIS As Text.Encoding = Text.Encoding.GetEncoding("shift_jis")

    ' The window as the program makes it, new for each test: the default instance, shown, so its
    ' Load has run.
    Private Shared Function ShownMain() As Main
        ' Clearing the default instance makes the next read of Forms.Main build a new window, so
        ' no test sees boxes that another test filled.
        Global.Mouse_Click.My.MyProject.Forms.Main = Nothing
        Dim Form As Main = Global.Mouse_Click.My.MyProject.Forms.Main
        ' Show runs Main_Load, which fills the box arrays and places them on the tab pages.
        Form.Show()
        Return Form
    End Function

    ' Answers the next dialog or message box titled Title, from the loop that shows it: types
    ' FileName, if any, into the box beside "File name:", then presses Button.
    Private Shared Sub Answer(Title As String, FileName As String, Button As String)
        ' The handler is declared before the lambda so that the lambda can remove itself by name.
        Dim Handler As EventHandler = Nothing
        Handler = Sub()
                      Dim Dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = Title)
                      ' Idle keeps firing while no form has this title, so the handler just waits
                      ' until the dialog's loop is running.
                      If Dialog Is Nothing Then Return
                      ' It is removed before the click, so it answers one dialog only.
                      RemoveHandler Application.Idle, Handler
                      If FileName IsNot Nothing Then
                          Dim Label = Dialog.Controls.OfType(Of Label).First(Function(c) c.Text = "File name:")
                          ' The file name box is the combo box at the same height as the "File
                          ' name:" label.
                          Dialog.Controls.OfType(Of ComboBox).First(Function(c) c.Top = Label.Top).Text = FileName
                      End If
                      Dialog.Controls.OfType(Of Button).First(Function(c) c.Text = Button).PerformClick()
                  End Sub
        ' Once registered, it runs only when a message loop idles, which happens after the
        ' following click has opened the dialog.
        AddHandler Application.Idle, Handler
    End Sub

    ' The H, M, S, X, Y and SS boxes of entry i of tab iTab, as texts; Fill types them in.
    Private Shared Function Entry(Form As Main, iTab As Integer, i As Integer) As String()
        Return {Form.TextBox_H(iTab, i).Text, Form.TextBox_M(iTab, i).Text, Form.TextBox_S(iTab, i).Text,
                Form.TextBox_X(iTab, i).Text, Form.TextBox_Y(iTab, i).Text, Form.TextBox_SS(iTab, i).Text}
    End Function

    ''' <summary>
    ''' Texts needs six strings in H, M, S, X, Y, SS order.
    ''' </summary>
    Private Shared Sub Fill(Form As Main, iTab As Integer, i As Integer, ParamArray Texts() As String)
        Form.TextBox_H(iTab, i).Text = Texts(0) : Form.TextBox_M(iTab, i).Text = Texts(1) : Form.TextBox_S(iTab, i).Text = Texts(2)
        Form.TextBox_X(iTab, i).Text = Texts(3) : Form.TextBox_Y(iTab, i).Text = Texts(4) : Form.TextBox_SS(iTab, i).Text = Texts(5)
    End Sub

    Private Shared Sub Save(Form As Main, Path As String)
        ' Armed first, because PerformClick blocks inside the save dialog until Answer presses
        ' Save.
        Answer("Data File Save", Path, "Save")
        Form.SaveToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub Load_PlacesEachEntryOnItsTabAndLine()
        Dim Form = ShownMain()
        Assert.Equal(8, Form.TabControl1.TabCount)
        Assert.Same(Form.TextBox_H205, Form.TextBox_H(2, 4))
        Assert.Same(Form.TabControl1.TabPages(2), Form.TextBox_H205.Parent)
        Assert.Same(Form.TabControl1.TabPages(2), Form.TextBox_SS(2, 4).Parent)
        ' A line's boxes share one top, since SetBounds gives each box 6 + 24 * i.
        Assert.Equal(Form.TextBox_H(2, 4).Top, Form.TextBox_SS(2, 4).Top)
        ' Entry i is on line i: the lines go down in the order of the entries.
        For i = 1 To 59
            Assert.True(Form.TextBox_H(2, i - 1).Top < Form.TextBox_H(2, i).Top)
        Next
    End Sub

    <Fact>
    Public Sub FileSave_WritesEachTabsEntriesUpToAnEmptyH_AndCancelledOverwriteKeepsTheFile()
        Dim Path = IO.Path.Combine(IO.Path.GetTempPath(), "MouseClick_Save.dat")
        IO.File.Delete(Path)
        Dim Form = ShownMain()
        Fill(Form, 0, 0, "9", "30", "5", "100", "200", "abc")
        Fill(Form, 0, 1, "10", "0", "0", "-5", "7", "こんにちは")
        ' Entry 2 of tab 0 stays empty, so this entry below it must not be saved.
        Fill(Form, 0, 3, "11", "1", "1", "1", "1", "below an empty H")
        Fill(Form, 5, 0, "23", "59", "59", "640", "480", "")
        Save(Form, Path)
        ' The sequence number 1 and the tab count 8 come first. Then come the entry counts: tab 0
        ' has 2, tabs 1 to 4 have 0, tab 5 has 1 with its empty SS written as two quotes, and tabs
        ' 6 and 7 have 0.
        Assert.Equal({"1", "8", "2", "9,30,5,100,200,""abc""", "10,0,0,-5,7,""こんにちは""", "0", "0", "0", "0",
                      "1", "23,59,59,640,480,""""", "0", "0"}, IO.File.ReadAllLines(Path, ShiftJIS))

        Dim Saved = IO.File.ReadAllBytes(Path)
        Form.TextBox_H(0, 0).Text = "8"
        ' A changed entry and a cancelled overwrite prompt must leave the bytes saved before.
        Answer("Overwrite Confirmation", Nothing, "Cancel")
        Save(Form, Path)
        Assert.Equal(Saved, IO.File.ReadAllBytes(Path))
    End Sub

    <Fact>
    Public Sub FileOpen_BringsSavedEntriesBack_AndClearsTheLinesBelow()
        Dim Path = IO.Path.Combine(IO.Path.GetTempPath(), "MouseClick_Open.dat")
        IO.File.Delete(Path)
        Dim Form = ShownMain()
        ' An SS with a comma and quotes checks that Open splits into at most six fields and strips
        ' only the outer quotes.
        Fill(Form, 1, 0, "1", "2", "3", "4", "5", "a, ""b"" c")
        Fill(Form, 1, 1, "6", "7", "8", "9", "10", "")
        Save(Form, Path)

        Form = ShownMain()
        ' These are stale texts in a new window, and Open must clear both.
        Fill(Form, 0, 0, "11", "12", "13", "14", "15", "no entries in tab 1")
        Fill(Form, 1, 2, "16", "17", "18", "19", "20", "below the entries")
        Answer("Data File Open", Path, "Open")
        Form.OpenToolStripMenuItem.PerformClick()
        Assert.Equal({"1", "2", "3", "4", "5", "a, ""b"" c"}, Entry(Form, 1, 0))
        Assert.Equal({"6", "7", "8", "9", "10", ""}, Entry(Form, 1, 1))
        Assert.Equal({"", "", "", "", "", ""}, Entry(Form, 1, 2))
        ' Tab 0 has count 0 in the file, so all 60 of its lines are cleared.
        Assert.Equal({"", "", "", "", "", ""}, Entry(Form, 0, 0))
    End Sub

    <Fact>
    Public Sub EnteringABox_SelectsItsText()
        Dim Form = ShownMain()
        Form.TextBox_X(3, 7).Text = "1234"
        ' Setting ActiveControl raises Enter, and TextReverse selects the whole text, which is 4
        ' characters for 1234.
        Form.ActiveControl = Form.TextBox_X(3, 7)
        Assert.Equal(4, Form.TextBox_X(3, 7).SelectionLength)
    End Sub

    <Fact>
    Public Sub ShowHTMLHelp_OpensTheHelpFileBesideTheExe_AndFailsOnAMissingOne()
        Dim ExeFolder = IO.Path.GetDirectoryName(GetType(CommonProgram).Assembly.Location)
        ' The call returns nonzero when the help file opens and 0 when the file does not exist.
        Assert.NotEqual(0, CommonProgram.Show_HTMLHelp(0, ExeFolder & "\Mouse_Click.chm"))
        Assert.Equal(0, CommonProgram.Show_HTMLHelp(0, ExeFolder & "\Missing.chm"))
    End Sub

End Class
