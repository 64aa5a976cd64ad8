''' <summary>
''' Shared helpers only. The class keeps state only in its public Shared fields, so every form sees
''' the same values.
''' </summary>
Public Class CommonProgram    'Helpコマンドの定数宣言, HtmlHelp関数の宣言

    ''' <summary>
    ''' Declared Ansi with the HtmlHelpA entry point, so the help file path is passed as an ANSI
    ''' string in the system code page. hwndCaller is the handle of the owner window.
    ''' </summary>
    Private Declare Ansi Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer
    ''' <summary>
    ''' HH_DISPLAY_TOC opens the help file with its contents tab shown.
    ''' </summary>
    Private Const HH_DISPLAY_TOC As Integer = &H1

    ''' <summary>
    ''' User_Name is filled by Registration_Check. UserPassword_Check is 1 after a registration file
    ''' was read and 0 when none was found.
    ''' </summary>
    Public Shared User_Name As String
    ''' <summary>
    ''' Shared, so it holds one value for the whole process that every form reads and writes.
    ''' Registration_Check does not set it; only User_Name and UserPassword_Check change there.
    ''' </summary>
    Public Shared EMail_Address As String
    ''' <summary>
    ''' Shared like the other registration fields, so any value placed here is seen by every caller
    ''' of the class. Registration_Check does not read it and does not assign it.
    ''' </summary>
    Public Shared User_Password As String
    ''' <summary>
    ''' A Shared Integer starts at 0. Before Registration_Check has run, it therefore reads the same
    ''' as the case where no registration file was found. Callers that test it should run the check
    ''' first.
    ''' </summary>
    Public Shared UserPassword_Check As Integer

    '----ヘルプファイルを表示する関数 ----------
    Public Shared Function Show_HTMLHelp(ByVal inhwnd As Integer,
                                         ByVal inHelpfile As String) As Integer

        ' dwData is 0 because HH_DISPLAY_TOC needs no extra data. The result of HtmlHelp is
        ' returned unchanged: the handle of the help window, or 0 on failure.
        Show_HTMLHelp = HtmlHelp(inhwnd, inHelpfile, HH_DISPLAY_TOC, 0)

    End Function

    '====== 暗号化されたユーザーキーファイルを復号化してユーザー名を読み出す ======
    Public Shared Sub Registration_Check()

        ' Holds the path only for the existence test. The decrypt, read and delete calls below
        ' rebuild the same paths from Application.StartupPath. Renaming either file means changing
        ' every place where it is written, or the check and the read will look at different files.
        Dim sFI As String

        'UserKeyファイルの存在チェック
        sFI = Application.StartupPath & "\Mouse_Click.ini"
        ' The file is looked for beside the executable, not in the current directory. The
        ' decrypted copy is also written there, so that folder must be writable.
        If System.IO.File.Exists(sFI) Then
            '暗号化されたUserKeyファイルを復号化して同じ内容のUserkeyファイルを生成
            FileEncryption.DecryptFile(Application.StartupPath & "\Mouse_Click.ini", Application.StartupPath & "\Mouse_Click.dat", "<FILE_ENCRYPTION_KEY>")
            '上記Userkeyを読み込み
            Using sr As New System.IO.StreamReader(Application.StartupPath & "\Mouse_Click.dat", System.Text.Encoding.GetEncoding("shift_jis"))
                ' ReadLine returns Nothing for an empty file, so User_Name can be Nothing even
                ' when the check reports 1. The delete below comes after the Using block so the
                ' reader has closed the file first; the file cannot be deleted while it is still
                ' open.
                User_Name = sr.ReadLine
            End Using
            '復号化したUserkeyファイル消去
            System.IO.File.Delete(Application.StartupPath & "\Mouse_Click.dat")
            ' 1 means only that the file existed and was decrypted and read without an exception;
            ' the user name itself is not checked here. An exception from these steps reaches the
            ' caller and leaves UserPassword_Check as it was.
            UserPassword_Check = 1
        Else
            ' Only the flag changes here. User_Name keeps whatever it held before, so a value read
            ' by an earlier successful check is not cleared when the file has since been removed.
            UserPassword_Check = 0
        End If

    End Sub

    '=================================== データの保存 ============================================
    Public Shared Sub Data_Save(ByVal N_TabControl As Integer,
                                ByVal N_Trade() As Integer,
                                ByVal Trade_Time(,,) As Integer,
                                ByVal Click_Position(,,) As Integer,
                                ByVal Send_String(,) As String,
                                ByRef Initial_FileName As String)
        ' Extensions are stored without the leading "*." because the dialog helpers add it. "dat"
        ' becomes "*.dat", and "*" becomes "*.*", which matches any name with an extension.
        Dim Ext() As String
        ' Display text for each filter entry. The helper puts it before the pattern in
        ' parentheses, so Title(n) and Ext(n) with the same index always form one entry of the
        ' list.
        Dim Title() As String
        ' One number drives both the array sizes and the count of entries the helper reads. If it
        ' is raised, the ReDim grows to match, but Title and Ext entries must also be filled up to
        ' the new value.
        Dim N_Filter As Integer
        ' Passed to the dialog as its caption and not used for anything else.
        Dim Dialog_Title As String
        ' Receives the full path chosen in the dialog through the helper's ByRef parameter. It is
        ' then used both to open the writer and to derive the name proposed for the next save.
        Dim FileName As String

        ' Starts as Nothing. VB compares Nothing as equal to "", so the check after the dialog
        ' treats it as cancelled if the dialog never assigns it.
        FileName = Nothing
        ' Two entries, "Data File" then "All Files". The filter index 1 passed below relies on
        ' "Data File" sitting at entry 1.
        N_Filter = 2
        ' ReDim with 2 gives indices 0 to 2. Entry 0 stays unused because the dialog helpers read
        ' filters from 1 to N_Filter.
        ReDim Ext(N_Filter), Title(N_Filter)
        ' Pairs with Ext(1), giving the entry "Data File (*.dat)|*.dat" once the helper builds the
        ' filter.
        Title(1) = "Data File"
        ' Pairs with Ext(2), giving "All Files (*.*)|*.*" as the second choice in the dialog's
        ' type list.
        Title(2) = "All Files"
        ' No dot here; the helper supplies "*." itself. A value such as ".dat" would produce the
        ' pattern "*..dat".
        Ext(1) = "dat"
        ' A bare asterisk, so the pattern built from it is "*.*".
        Ext(2) = "*"
        ' Shown as the caption of the save dialog. FileSaveDialog_Show assigns it to the dialog's
        ' Title property.
        Dialog_Title = "Data File Save"
        ' FilterIndex counts from 1, so index 1 preselects "Data File". Initial_FileName is
        ' proposed as the name in the dialog.
        Call FileSaveDialog_Show(N_Filter, Title, Ext, 1, Dialog_Title, Initial_FileName, FileName)
        ' An empty name means the dialog was cancelled, the overwrite was declined or the dialog
        ' raised an error. In these cases nothing is written and Initial_FileName keeps its value.
        If FileName = "" Then Exit Sub

        'データファイル書き込み
        Using sw As New System.IO.StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("shift_jis"))
            ' Format with an empty format string gives the plain number text, so 1 becomes "1".
            sw.WriteLine(Format(1, ""))                          'ファイルシーケンス番号
            ' The file begins with two header lines, the constant 1 and then the tab count. A save
            ' with one tab holding two records is 5 lines: "1", "1", "2", then two record lines.
            sw.WriteLine(Format(N_TabControl, ""))              'タブの個数
            ' The arrays are read 0-based while the loops count from 1. N_Trade needs at least
            ' N_TabControl entries, and the last dimension of Trade_Time, Click_Position and
            ' Send_String must be larger than every N_Trade value. Otherwise the loop throws after
            ' the file has been opened, and the file keeps the lines written before the exception.
            ' With N_TabControl 0 only the first two lines are written, and a tab with 0 entries
            ' writes only its count line.
            For iTab = 1 To N_TabControl
                ' Each tab block starts with its record count. Someone reading the file learns
                ' from it how many record lines follow before the next tab's count line.
                sw.WriteLine(Format(N_Trade(iTab - 1), ""))      '取引回数
                ' VB evaluates the For bound once, when the loop starts. A count of 0 or a
                ' negative count runs no iterations, and the block then consists of the count line
                ' alone.
                For i = 1 To N_Trade(iTab - 1)
                    ' Writes one record as five integers and the quoted text. Trade_Time 9, 30,
                    ' 15, Click_Position 100, 200 and Send_String abc give 9,30,15,100,200,"abc".
                    ' Delete_DoubleQuotation removes one quote from each end, which matches this
                    ' wrapping.
                    sw.WriteLine(Format(Trade_Time(iTab - 1, 0, i - 1), "") & "," &
                                 Format(Trade_Time(iTab - 1, 1, i - 1), "") & "," &
                                 Format(Trade_Time(iTab - 1, 2, i - 1), "") & "," &
                                 Format(Click_Position(iTab - 1, 0, i - 1), "") & "," &
                                 Format(Click_Position(iTab - 1, 1, i - 1), "") & ",""" &
                                 Send_String(iTab - 1, i - 1) & """")
                Next
            Next
        End Using
        ' Replaces Initial_FileName with the saved file's name and extension, without its folder,
        ' so the next save proposes the same name.
        Call GetFileOnlyName(FileName, Initial_FileName)
        ' Reached only after the writer has been closed and the name updated. If writing throws,
        ' the exception leaves the method before GetFileOnlyName is called, so Initial_FileName
        ' keeps its old value.
        Return

    End Sub

    '=========================================== ファイルオープンダイアログの表示 ============================================================
    Public Shared Sub FileOpenDialog_Show(ByVal N_Filter As Integer,
                                          ByVal File_Title() As String,
                                          ByVal File_Extension() As String,
                                          ByVal File_Index As Integer,
                                          ByVal Dialog_Title As String,
                                          ByRef FileFullName As String)
        'ファイルオープンダイアログ
        Dim ofd As New OpenFileDialog()
        ' Builds "Title (*.ext)|*.ext" pairs joined by "|" from entries 1 to N_Filter; entry 0 is
        ' never read. With "Data File"/"dat" and "All Files"/"*" the result is "Data File
        ' (*.dat)|*.dat|All Files (*.*)|*.*". N_Filter 0 leaves the filter empty.
        Dim sFilter As String

        ' Starting from an empty string lets the loop append to a defined value rather than
        ' Nothing.
        sFilter = ""
        ' Reads File_Title and File_Extension from index 1 up to N_Filter, so both arrays need an
        ' upper bound of at least N_Filter. An out-of-range index throws here, before the Try, and
        ' reaches the caller with FileFullName not yet cleared.
        For i = 1 To N_Filter
            ' The first entry has no leading separator. Each later entry is prefixed with "|", so
            ' the string alternates description and pattern, which is the layout the dialog's
            ' Filter property expects.
            If i = 1 Then
                ' For "Data File" and "dat" this yields "Data File (*.dat)|*.dat": the visible
                ' text, a bar, then the pattern the dialog matches file names against.
                sFilter = File_Title(i) & " (*." & File_Extension(i) & ")|*." & File_Extension(i)
            Else
                ' Both + and & concatenate here because every operand is a String. The result
                ' grows by one description and pattern pair for each index.
                sFilter = sFilter + "|" & File_Title(i) & " (*." & File_Extension(i) & ")|*." & File_Extension(i)
            End If
        Next i
        ' Cleared before the dialog, so every path except a confirmed, existing file returns "".
        FileFullName = ""

        ' A malformed filter string, such as a title containing "|", makes the Filter setter throw
        ' ArgumentException. The message is then shown and "" is returned.
        Try
            'リストから選択するアイテムのフィルター名とファイルインデックスを設定する
            ofd.Filter = sFilter
            'リスト中で初期表示されているアイテムの位置を1から始まるインデックス番号で指定
            ofd.FilterIndex = File_Index
            'ダイアログボックスのタイトル設定
            ofd.Title = Dialog_Title
            ' ShowDialog blocks until the user closes the dialog. Any result other than OK, such
            ' as Cancel, skips the block, and FileFullName stays "" from the assignment above.
            If ofd.ShowDialog() = DialogResult.OK Then
                ' FileName is the full path, folder included, which is what the caller needs to
                ' open the file directly.
                FileFullName = ofd.FileName
                ' The file is checked again after the dialog closes. If it is missing, a warning
                ' in Japanese and English is shown and "" is returned.
                If Not System.IO.File.Exists(FileFullName) Then
                    ' The warning is the only feedback on this path. The caller receives "" just
                    ' as it does after a cancel and cannot tell the two apart.
                    MessageBox.Show("指定されたファイルは存在しません" & vbCrLf & vbCrLf & "Specified file doesn't exist.", "Not Found",
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Cleared so the caller never receives the name of a file that is not there.
                    FileFullName = ""
                End If
            End If

        Catch ex As Exception
            ' The exception is shown and not rethrown. The caller learns of the failure only
            ' through FileFullName, which has already been cleared to "" at this point.
            MessageBox.Show(ex.Message, "Error in FileOpenDialog_Show",
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally
            ' Disposed on every path, whether the dialog was confirmed, cancelled or raised an
            ' error.
            ofd.Dispose()
        End Try
        ' The result is delivered only through the ByRef FileFullName; the Sub itself returns
        ' nothing.
        Return

    End Sub

    '=========================================== ファイルセーブダイアログの表示 ============================================================
    Public Shared Sub FileSaveDialog_Show(ByVal N_Filter As Integer,
                                          ByVal File_Title() As String,
                                          ByVal File_Extension() As String,
                                          ByVal File_Index As Integer,
                                          ByVal Dialog_Title As String,
                                          ByVal Initial_FileName As String,
                                          ByRef FileFullName As String)
        'ファイルセーブダイアログ
        Dim sfd As New SaveFileDialog()
        ' The filter text is built the same way as in FileOpenDialog_Show, from entries 1 to
        ' N_Filter.
        Dim sFilter As String

        ' As in the open dialog, an empty start means N_Filter 0 leaves Filter as an empty string.
        sFilter = ""
        ' The arrays are read up to index N_Filter. An index error here happens before the Try, so
        ' it is not caught or shown. For Data_Save it travels on to Data_Save's own caller, since
        ' Data_Save has no handler.
        For i = 1 To N_Filter
            ' Only the first entry is written without the "|" separator, so the string never
            ' begins with a bar.
            If i = 1 Then
                ' Produces one "Title (*.ext)|*.ext" pair. With Data_Save's values the full result
                ' is "Data File (*.dat)|*.dat|All Files (*.*)|*.*".
                sFilter = File_Title(i) & " (*." & File_Extension(i) & ")|*." & File_Extension(i)
            Else
                ' Appends the next pair after a bar. Entry 2 of Data_Save adds "|All Files
                ' (*.*)|*.*".
                sFilter = sFilter + "|" & File_Title(i) & " (*." & File_Extension(i) & ")|*." & File_Extension(i)
            End If
        Next i

        ' Everything that can fail after the filter is built, from the property setters to the
        ' overwrite question, sits inside this Try. Its errors are shown in a message box instead
        ' of reaching the caller.
        Try
            ' Proposes the caller's name in the dialog's name box. Data_Save passes the name
            ' without its folder, as returned by GetFileOnlyName after a previous save, so only
            ' the name is prefilled.
            sfd.FileName = Initial_FileName
            ' The string built above is applied here. A malformed value throws at this setter,
            ' before FileFullName is cleared.
            sfd.Filter = sFilter
            ' FilterIndex counts from 1. Data_Save passes 1, so "Data File" is the type
            ' preselected in the list.
            sfd.FilterIndex = File_Index
            ' Sets the caption shown at the top of the dialog.
            sfd.Title = Dialog_Title
            'ダイアログを閉じる前にカレントディレクトリを復元する
            sfd.RestoreDirectory = True
            ' The built-in prompt is off because the code below asks in Japanese and English
            ' itself, with Cancel as the default button.
            sfd.OverwritePrompt = False
            ' The chosen folder must exist before OK is accepted.
            sfd.CheckPathExists = True

            ' This is assigned only after the properties are set. If a setter throws, for example
            ' Filter on a malformed filter string, the caller's value is returned unchanged.
            ' Data_Save passes Nothing, and its empty check handles that.
            FileFullName = ""
            ' Only OK leads on to the existence check. Cancel or closing the dialog leaves
            ' FileFullName as the "" assigned just above.
            If sfd.ShowDialog() = DialogResult.OK Then
                ' The full path of the chosen file. Because CheckPathExists is on, its folder
                ' exists, but the file itself may or may not exist yet.
                FileFullName = sfd.FileName
                ' Checked after the dialog has closed, because the built-in overwrite prompt was
                ' turned off. An existing file is the only case that raises the question below.
                If System.IO.File.Exists(FileFullName) Then
                    ' Button2 (Cancel) is the default, so pressing Enter does not overwrite.
                    ' Choosing Cancel returns "", the same as a cancelled dialog.
                    If MessageBox.Show("このファイルは既に存在しています。上書きしますか？" & vbCrLf & vbCrLf & "This file already exists. Overwrite OK ?", "Overwrite Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question,
                                        MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then
                        ' Clearing the name makes Data_Save stop at its empty check, so a declined
                        ' overwrite writes nothing and leaves the existing file as it was.
                        FileFullName = ""
                        ' The dialog is not used again in this method after this point; the
                        ' Finally block below runs Dispose as well.
                        sfd.Dispose()
                    End If
                End If
            End If

        Catch ex As Exception
            ' The message is shown under a title naming this method, and the exception is not
            ' rethrown. The caller sees only FileFullName, which is "" or unchanged depending on
            ' where the error occurred.
            MessageBox.Show(ex.Message, "Error in FileSaveDialog_Show",
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally
            ' Runs on every path, including after the message box.
            sfd.Dispose()
        End Try
        ' Like the open helper, it returns its result only through the ByRef FileFullName.
        Return

    End Sub
    ''' <summary>
    ''' Get_Type 0, the default, returns the name with its extension, and any other value returns it
    ''' without. "C:\data\Plan.DAT" gives "Plan.DAT" or "Plan"; the case is kept in both.
    ''' </summary>
    Public Shared Sub GetFileOnlyName(ByVal FileFullName As String,
                                   ByRef FileOnlyName As String,
                                   Optional ByVal Get_Type As Integer = 0)
        ' These locals exist only to receive GetFileBaseName's ByRef outputs. Their values are
        ' discarded when the method returns; only FileOnlyName goes back to the caller.
        Dim FolderName As String    'フォルダー名
        ' Receives the name without its extension and is copied to FileOnlyName when Get_Type is
        ' nonzero.
        Dim FileBaseName As String
        ' Receives the lowercased extension, which this method does not return.
        Dim Extension As String

        ' Assigned before being passed ByRef, so VB does not warn about passing a variable by
        ' reference before it has a value.
        FolderName = ""
        ' Initialised for the same reason; GetFileBaseName overwrites it on every path that
        ' returns normally.
        FileBaseName = ""
        ' Also overwritten on every normal return, including the no-dot case, which sets it to "".
        Extension = ""
        ' FileOnlyName receives the name with extension here, and it is overwritten below only for
        ' a nonzero Get_Type.
        GetFileBaseName(FileFullName, FolderName, FileOnlyName, FileBaseName, Extension)
        ' With the default 0, FileOnlyName already holds the name with its extension, for example
        ' "Plan.DAT", and nothing more is needed.
        If Get_Type = 0 Then Exit Sub
        ' Any nonzero Get_Type replaces it with the base name, so "Plan.DAT" becomes "Plan". A
        ' name without a dot comes back unchanged.
        FileOnlyName = FileBaseName
        ' Reached only for a nonzero Get_Type.
        Return

    End Sub
    '=============================== フルパスのファイル名から情報の取得 ===============================
    '           FileFullName   : フルパスファイル名
    '           FolderName     : フォルダー名
    '           FileOnlyName   : ファイル名（拡張子付き）
    '           FileBaseName   : ファイル名（拡張子抜き）
    '           Extension      : 拡張子（ピリオド無し）
    '=================================================================================================
    Public Shared Sub GetFileBaseName(ByVal FileFullName As String,
                                      ByRef FolderName As String,
                                      ByRef FileOnlyName As String,
                                      ByRef FileBaseName As String,
                                      ByRef Extension As String)
        ' Expects a path with at least one backslash, and every part is measured from the last
        ' one. A Nothing path throws at the Length call. An empty path throws at the folder
        ' Substring, because the folder length comes out as -1. A path ending in a backslash gives
        ' an empty FileOnlyName, FileBaseName and Extension.
        Dim Length_FullName As Integer      'フルパスファイル名長
        ' Stays 0 when the path contains no backslash, since a local Integer starts at 0.
        ' "plan.dat" then gives an empty FileOnlyName and FolderName "plan.da", the first 7 of its
        ' 8 characters.
        Dim Length_OnlyName As Integer      'ファイル名（拡張子付き）長
        ' Set only inside the dot search, which runs only after at least one dot has been found,
        ' so it always holds the position just before the last dot.
        Dim Length_BaseName As Integer      'ファイル名（拡張子抜き）長
        ' Always one less than the characters before the name, because the backslash between
        ' folder and name belongs to neither.
        Dim Length_FolderName As Integer    'フォルダー名長
        ' Filled by FindCharacter_fromString and used only to tell zero dots from at least one.
        Dim N_Period As Integer             'ファイル名中のピリオドの個数

        ' Worked example: "C:\data\plan.v2.DAT" has length 19 and its last backslash at position
        ' 8, so Length_OnlyName is 11, FileOnlyName is "plan.v2.DAT" and FolderName is the first 7
        ' characters, "C:\data". The last dot is at position 8 of the name, which gives
        ' FileBaseName "plan.v2" and Extension "dat".
        Length_FullName = FileFullName.Length
        'ファイル名（拡張子付き）長
        For i = Length_FullName To 1 Step -1
            ' Only a backslash counts as a separator. A path written with forward slashes is
            ' treated as having none, with the result described for "plan.dat".
            If FileFullName.Substring(i - 1, 1) = "\" Then
                ' i is the 1-based position of the backslash, so everything after it is the name.
                ' In "C:\plan.dat", of length 11, the backslash is at 3, giving a name length of
                ' 8.
                Length_OnlyName = Length_FullName - i
                ' The scan runs from the end, so the first backslash found is the last one in the
                ' path. Stopping here keeps earlier folder separators out of the name.
                Exit For
            End If
        Next i
        ' Takes the last Length_OnlyName characters. In "C:\plan.dat" it starts at index 3 and
        ' takes 8, giving "plan.dat".
        FileOnlyName = FileFullName.Substring(Length_FullName - Length_OnlyName, Length_OnlyName)

        ' For "C:\plan.dat" this is 11 - 8 - 1 = 2, so a file in a drive root gives FolderName
        ' "C:" with no trailing backslash.
        Length_FolderName = Length_FullName - Length_OnlyName - 1
        ' Takes the characters before the last backslash. "C:\data\plan.dat" gives "C:\data".
        FolderName = FileFullName.Substring(0, Length_FolderName)

        ' The count only shows whether any dot exists; the split below always uses the last dot,
        ' however many there are.
        Call FindCharacter_fromString(FileOnlyName, ".", N_Period)
        ' With no dot the whole name is the base name and Extension is empty, so "readme" gives
        ' base "readme" and extension "".
        If N_Period = 0 Then
            ' With no dot the whole name serves as the base name.
            FileBaseName = FileOnlyName
            ' An empty Extension is the signal for a name without a dot. It is not lowercased or
            ' changed further.
            Extension = ""
            ' Leaves before the dot search, which assumes at least one dot exists.
            Exit Sub
        End If

        ' A name whose only dot is its first character, such as ".profile", gives an empty
        ' FileBaseName and Extension "profile". A name ending in a dot gives an empty Extension.
        For i = Length_OnlyName To 1 Step -1
            ' Scans backward through the name, so it finds the last dot. A dot is guaranteed to
            ' exist here because N_Period was not 0.
            If FileOnlyName.Substring(i - 1, 1) = "." Then
                ' Characters before the dot at 1-based position i. In "plan.v2.DAT" the last dot
                ' is at 8, so the base length is 7.
                Length_BaseName = i - 1
                ' Stopping at the first dot found from the end keeps earlier dots inside the base
                ' name, such as the one in "plan.v2".
                Exit For
            End If
        Next i
        ' Takes the first Length_BaseName characters; for "plan.v2.DAT" that is "plan.v2".
        FileBaseName = FileOnlyName.Substring(0, Length_BaseName)
        ' Starts just after the dot and takes the rest of the name: 11 - 7 - 1 = 3 characters from
        ' index 8 give "DAT", before lowercasing.
        Extension = FileOnlyName.Substring(Length_BaseName + 1, Length_OnlyName - Length_BaseName - 1)
        ' Only Extension is lowercased; FolderName, FileOnlyName and FileBaseName keep the case of
        ' the input.
        Extension = LCase(Extension)
        ' All four outputs have been set on this path as well as on the no-dot path.
        Return

    End Sub

    ''' <summary>
    ''' Counts overlapping matches: "aaa" holds "aa" twice, at positions 1 and 2. N_FindString is 0
    ''' when FindString is longer than InputString. An empty FindString matches at every position,
    ''' which gives InputString.Length + 1.
    ''' </summary>
    Public Shared Sub FindCharacter_fromString(ByVal InputString As String,
                                               ByVal FindString As String,
                                               ByRef N_FindString As Integer)
        '   InputString  : 検索する元の文字列
        '   FindString   : 検索される文字列
        '   N_FindString : 検索される文字列の検出数

        N_FindString = 0
        ' A Nothing InputString throws here at the Length call. An empty one gives 0 and, for any
        ' non-empty FindString, ends at the guard below.
        Dim Length_InputString As Integer = InputString.Length
        ' A Nothing FindString throws here too. An empty one has length 0, which leads to the
        ' every-position count described in the summary.
        Dim Length_FindString As Integer = FindString.Length
        ' Without this guard the loop bound could fall below 1 and produce no iterations anyway;
        ' the early exit keeps the count at 0 explicitly.
        If Length_InputString < Length_FindString Then Exit Sub
        ' The last start position that still leaves room for a whole match. "plan.dat" searched
        ' for "." gives 8 - 1 + 1 = 8 positions.
        For i = 1 To Length_InputString - Length_FindString + 1
            ' Compares each window of FindString's length. The VB = operator on strings follows
            ' the project's Option Compare setting, which is case-sensitive under the default
            ' Binary mode.
            If InputString.Substring(i - 1, Length_FindString) = FindString Then
                ' Counted without skipping past the match, so the next window may overlap it,
                ' which is why "aaa" holds "aa" twice.
                N_FindString = N_FindString + 1
            End If
        Next
        ' The count is returned only through the ByRef N_FindString.
        Return

    End Sub

    '################# 先頭と後尾のダブルクォーテーションを消去 ##################
    Public Shared Sub Delete_DoubleQuotation(ByRef InputString As String)
        ' Removes at most one quote from each end, and each end is handled on its own, so text
        ' with only a trailing quote also loses it. The input must be at least one character long:
        ' an empty string throws at the first Substring, and a lone quote is emptied by the first
        ' check and then throws at the second.
        Dim Length_InputString As Integer = InputString.Length 'InputString長

        ' Looks only at the final character. '"abc"' of length 5 ends in a quote and is cut to
        ' '"abc'.
        If InputString.Substring(Length_InputString - 1, 1) = """" Then
            ' Drops exactly one trailing character, so a doubled quote at the end leaves one quote
            ' behind.
            InputString = InputString.Substring(0, Length_InputString - 1)
        End If
        ' The length is read again because the trailing quote may already have been removed.
        Length_InputString = InputString.Length 'InputString長
        ' Looks only at the first character of the possibly shortened text. '"abc' starts with a
        ' quote and becomes 'abc'.
        If InputString.Substring(0, 1) = """" Then
            ' Starts at index 1 and takes all the remaining characters, so exactly one leading
            ' quote is removed.
            InputString = InputString.Substring(1, Length_InputString - 1)
        End If
        ' The changed text reaches the caller through the ByRef InputString.
        Return

    End Sub

    '################## 秒を指定してprocess停止 #############################
    Public Shared Sub PauseTime(ByVal PauseSec As Double)
        ' Busy-waits, polling the clock until PauseSec seconds have passed: 0.5 waits 500 ms, and
        ' zero or a negative value returns after one check. The calling thread stays busy the
        ' whole time and processes no window messages. DateTime.Now is the local wall clock, so a
        ' clock change during the wait makes it shorter or longer.
        Dim dtStart As DateTime = DateTime.Now
        ' Refreshed on each pass, so the elapsed time is measured against the latest reading of
        ' the clock.
        Dim dtNow As DateTime
        ' Its TotalMilliseconds is a Double, so fractional pauses such as 0.25 seconds compare as
        ' 250 ms.
        Dim ts As TimeSpan

        ' Loop Until tests at the end, so the body runs at least once before the elapsed time is
        ' compared.
        Do
            ' Each reading depends on how often the system clock updates, so very short pauses
            ' round up to the next clock tick.
            dtNow = DateTime.Now
            ' The elapsed time since the start; a backward clock change can make it negative and
            ' lengthen the wait.
            ts = dtNow.Subtract(dtStart)
        Loop Until ts.TotalMilliseconds >= 1000 * PauseSec

    End Sub

    '################# テキストボックス中のテキストを反転させる ######################
    Public Shared Sub TextReverse(ByVal Text1 As System.Windows.Forms.TextBox)
        ' Selects the whole text so it shows highlighted and typing replaces it.
        Text1.SelectionStart = 0
        ' Selecting Length characters from 0 covers all of the text. An empty box gives a
        ' zero-length selection and nothing is highlighted.
        Text1.SelectionLength = Text1.Text.Length
        ' The box is changed in place, so the selection is visible as soon as the control has
        ' focus.
        Return

    End Sub
    ''' <summary>
    ''' Fills six parallel arrays with the H, M, S, X, Y and SS text boxes of Main. The same (row,
    ''' column) index picks matching controls in all six, so any change to the layout of one array
    ''' has to be made in all of them. The ByRef arrays are replaced by new arrays, but the elements
    ''' refer to the same controls on the form.
    ''' </summary>
    Public Shared Sub TextBox_ArraySet(ByRef TextBox_H(,) As TextBox,
                                                ByRef TextBox_M(,) As TextBox,
                                                ByRef TextBox_S(,) As TextBox,
                                                ByRef TextBox_X(,) As TextBox,
                                                ByRef TextBox_Y(,) As TextBox,
                                                ByRef TextBox_SS(,) As TextBox)
        ' The controls are read from Main, so this must run after Main's controls have been
        ' created; a field read before then would be Nothing. Six arrays of 480 entries each give
        ' 2,880 references, and the same (row, column) pair points to matching boxes in every
        ' array.
        With Main
            ' Each literal has 8 rows of 60 controls, so every array has bounds (7, 59). Row r
            ' holds the controls numbered r*100+1 to r*100+60, written with three digits:
            ' TextBox_H(2, 4) is TextBox_H205 and TextBox_H(0, 59) is TextBox_H060. Every row must
            ' keep exactly 60 entries, because a ragged array literal does not compile.
            TextBox_H = {
                {.TextBox_H001, .TextBox_H002, .TextBox_H003, .TextBox_H004, .TextBox_H005, .TextBox_H006, .TextBox_H007, .TextBox_H008, .TextBox_H009, .TextBox_H010,
                 .TextBox_H011, .TextBox_H012, .TextBox_H013, .TextBox_H014, .TextBox_H015, .TextBox_H016, .TextBox_H017, .TextBox_H018, .TextBox_H019, .TextBox_H020,
                 .TextBox_H021, .TextBox_H022, .TextBox_H023, .TextBox_H024, .TextBox_H025, .TextBox_H026, .TextBox_H027, .TextBox_H028, .TextBox_H029, .TextBox_H030,
                 .TextBox_H031, .TextBox_H032, .TextBox_H033, .TextBox_H034, .TextBox_H035, .TextBox_H036, .TextBox_H037, .TextBox_H038, .TextBox_H039, .TextBox_H040,
                 .TextBox_H041, .TextBox_H042, .TextBox_H043, .TextBox_H044, .TextBox_H045, .TextBox_H046, .TextBox_H047, .TextBox_H048, .TextBox_H049, .TextBox_H050,
                 .TextBox_H051, .TextBox_H052, .TextBox_H053, .TextBox_H054, .TextBox_H055, .TextBox_H056, .TextBox_H057, .TextBox_H058, .TextBox_H059, .TextBox_H060},
                {.TextBox_H101, .TextBox_H102, .TextBox_H103, .TextBox_H104, .TextBox_H105, .TextBox_H106, .TextBox_H107, .TextBox_H108, .TextBox_H109, .TextBox_H110,
                 .TextBox_H111, .TextBox_H112, .TextBox_H113, .TextBox_H114, .TextBox_H115, .TextBox_H116, .TextBox_H117, .TextBox_H118, .TextBox_H119, .TextBox_H120,
                 .TextBox_H121, .TextBox_H122, .TextBox_H123, .TextBox_H124, .TextBox_H125, .TextBox_H126, .TextBox_H127, .TextBox_H128, .TextBox_H129, .TextBox_H130,
                 .TextBox_H131, .TextBox_H132, .TextBox_H133, .TextBox_H134, .TextBox_H135, .TextBox_H136, .TextBox_H137, .TextBox_H138, .TextBox_H139, .TextBox_H140,
                 .TextBox_H141, .TextBox_H142, .TextBox_H143, .TextBox_H144, .TextBox_H145, .TextBox_H146, .TextBox_H147, .TextBox_H148, .TextBox_H149, .TextBox_H150,
                 .TextBox_H151, .TextBox_H152, .TextBox_H153, .TextBox_H154, .TextBox_H155, .TextBox_H156, .TextBox_H157, .TextBox_H158, .TextBox_H159, .TextBox_H160},
                {.TextBox_H201, .TextBox_H202, .TextBox_H203, .TextBox_H204, .TextBox_H205, .TextBox_H206, .TextBox_H207, .TextBox_H208, .TextBox_H209, .TextBox_H210,
                 .TextBox_H211, .TextBox_H212, .TextBox_H213, .TextBox_H214, .TextBox_H215, .TextBox_H216, .TextBox_H217, .TextBox_H218, .TextBox_H219, .TextBox_H220,
                 .TextBox_H221, .TextBox_H222, .TextBox_H223, .TextBox_H224, .TextBox_H225, .TextBox_H226, .TextBox_H227, .TextBox_H228, .TextBox_H229, .TextBox_H230,
                 .TextBox_H231, .TextBox_H232, .TextBox_H233, .TextBox_H234, .TextBox_H235, .TextBox_H236, .TextBox_H237, .TextBox_H238, .TextBox_H239, .TextBox_H240,
                 .TextBox_H241, .TextBox_H242, .TextBox_H243, .TextBox_H244, .TextBox_H245, .TextBox_H246, .TextBox_H247, .TextBox_H248, .TextBox_H249, .TextBox_H250,
                 .TextBox_H251, .TextBox_H252, .TextBox_H253, .TextBox_H254, .TextBox_H255, .TextBox_H256, .TextBox_H257, .TextBox_H258, .TextBox_H259, .TextBox_H260},
                {.TextBox_H301, .TextBox_H302, .TextBox_H303, .TextBox_H304, .TextBox_H305, .TextBox_H306, .TextBox_H307, .TextBox_H308, .TextBox_H309, .TextBox_H310,
                 .TextBox_H311, .TextBox_H312, .TextBox_H313, .TextBox_H314, .TextBox_H315, .TextBox_H316, .TextBox_H317, .TextBox_H318, .TextBox_H319, .TextBox_H320,
                 .TextBox_H321, .TextBox_H322, .TextBox_H323, .TextBox_H324, .TextBox_H325, .TextBox_H326, .TextBox_H327, .TextBox_H328, .TextBox_H329, .TextBox_H330,
                 .TextBox_H331, .TextBox_H332, .TextBox_H333, .TextBox_H334, .TextBox_H335, .TextBox_H336, .TextBox_H337, .TextBox_H338, .TextBox_H339, .TextBox_H340,
                 .TextBox_H341, .TextBox_H342, .TextBox_H343, .TextBox_H344, .TextBox_H345, .TextBox_H346, .TextBox_H347, .TextBox_H348, .TextBox_H349, .TextBox_H350,
                 .TextBox_H351, .TextBox_H352, .TextBox_H353, .TextBox_H354, .TextBox_H355, .TextBox_H356, .TextBox_H357, .TextBox_H358, .TextBox_H359, .TextBox_H360},
                {.TextBox_H401, .TextBox_H402, .TextBox_H403, .TextBox_H404, .TextBox_H405, .TextBox_H406, .TextBox_H407, .TextBox_H408, .TextBox_H409, .TextBox_H410,
                 .TextBox_H411, .TextBox_H412, .TextBox_H413, .TextBox_H414, .TextBox_H415, .TextBox_H416, .TextBox_H417, .TextBox_H418, .TextBox_H419, .TextBox_H420,
                 .TextBox_H421, .TextBox_H422, .TextBox_H423, .TextBox_H424, .TextBox_H425, .TextBox_H426, .TextBox_H427, .TextBox_H428, .TextBox_H429, .TextBox_H430,
                 .TextBox_H431, .TextBox_H432, .TextBox_H433, .TextBox_H434, .TextBox_H435, .TextBox_H436, .TextBox_H437, .TextBox_H438, .TextBox_H439, .TextBox_H440,
                 .TextBox_H441, .TextBox_H442, .TextBox_H443, .TextBox_H444, .TextBox_H445, .TextBox_H446, .TextBox_H447, .TextBox_H448, .TextBox_H449, .TextBox_H450,
                 .TextBox_H451, .TextBox_H452, .TextBox_H453, .TextBox_H454, .TextBox_H455, .TextBox_H456, .TextBox_H457, .TextBox_H458, .TextBox_H459, .TextBox_H460},
                {.TextBox_H501, .TextBox_H502, .TextBox_H503, .TextBox_H504, .TextBox_H505, .TextBox_H506, .TextBox_H507, .TextBox_H508, .TextBox_H509, .TextBox_H510,
                 .TextBox_H511, .TextBox_H512, .TextBox_H513, .TextBox_H514, .TextBox_H515, .TextBox_H516, .TextBox_H517, .TextBox_H518, .TextBox_H519, .TextBox_H520,
                 .TextBox_H521, .TextBox_H522, .TextBox_H523, .TextBox_H524, .TextBox_H525, .TextBox_H526, .TextBox_H527, .TextBox_H528, .TextBox_H529, .TextBox_H530,
                 .TextBox_H531, .TextBox_H532, .TextBox_H533, .TextBox_H534, .TextBox_H535, .TextBox_H536, .TextBox_H537, .TextBox_H538, .TextBox_H539, .TextBox_H540,
                 .TextBox_H541, .TextBox_H542, .TextBox_H543, .TextBox_H544, .TextBox_H545, .TextBox_H546, .TextBox_H547, .TextBox_H548, .TextBox_H549, .TextBox_H550,
                 .TextBox_H551, .TextBox_H552, .TextBox_H553, .TextBox_H554, .TextBox_H555, .TextBox_H556, .TextBox_H557, .TextBox_H558, .TextBox_H559, .TextBox_H560},
                {.TextBox_H601, .TextBox_H602, .TextBox_H603, .TextBox_H604, .TextBox_H605, .TextBox_H606, .TextBox_H607, .TextBox_H608, .TextBox_H609, .TextBox_H610,
                 .TextBox_H611, .TextBox_H612, .TextBox_H613, .TextBox_H614, .TextBox_H615, .TextBox_H616, .TextBox_H617, .TextBox_H618, .TextBox_H619, .TextBox_H620,
                 .TextBox_H621, .TextBox_H622, .TextBox_H623, .TextBox_H624, .TextBox_H625, .TextBox_H626, .TextBox_H627, .TextBox_H628, .TextBox_H629, .TextBox_H630,
                 .TextBox_H631, .TextBox_H632, .TextBox_H633, .TextBox_H634, .TextBox_H635, .TextBox_H636, .TextBox_H637, .TextBox_H638, .TextBox_H639, .TextBox_H640,
                 .TextBox_H641, .TextBox_H642, .TextBox_H643, .TextBox_H644, .TextBox_H645, .TextBox_H646, .TextBox_H647, .TextBox_H648, .TextBox_H649, .TextBox_H650,
                 .TextBox_H651, .TextBox_H652, .TextBox_H653, .TextBox_H654, .TextBox_H655, .TextBox_H656, .TextBox_H657, .TextBox_H658, .TextBox_H659, .TextBox_H660},
                {.TextBox_H701, .TextBox_H702, .TextBox_H703, .TextBox_H704, .TextBox_H705, .TextBox_H706, .TextBox_H707, .TextBox_H708, .TextBox_H709, .TextBox_H710,
                 .TextBox_H711, .TextBox_H712, .TextBox_H713, .TextBox_H714, .TextBox_H715, .TextBox_H716, .TextBox_H717, .TextBox_H718, .TextBox_H719, .TextBox_H720,
                 .TextBox_H721, .TextBox_H722, .TextBox_H723, .TextBox_H724, .TextBox_H725, .TextBox_H726, .TextBox_H727, .TextBox_H728, .TextBox_H729, .TextBox_H730,
                 .TextBox_H731, .TextBox_H732, .TextBox_H733, .TextBox_H734, .TextBox_H735, .TextBox_H736, .TextBox_H737, .TextBox_H738, .TextBox_H739, .TextBox_H740,
                 .TextBox_H741, .TextBox_H742, .TextBox_H743, .TextBox_H744, .TextBox_H745, .TextBox_H746, .TextBox_H747, .TextBox_H748, .TextBox_H749, .TextBox_H750,
                 .TextBox_H751, .TextBox_H752, .TextBox_H753, .TextBox_H754, .TextBox_H755, .TextBox_H756, .TextBox_H757, .TextBox_H758, .TextBox_H759, .TextBox_H760}}
            '
            TextBox_M = {
                {.TextBox_M001, .TextBox_M002, .TextBox_M003, .TextBox_M004, .TextBox_M005, .TextBox_M006, .TextBox_M007, .TextBox_M008, .TextBox_M009, .TextBox_M010,
                 .TextBox_M011, .TextBox_M012, .TextBox_M013, .TextBox_M014, .TextBox_M015, .TextBox_M016, .TextBox_M017, .TextBox_M018, .TextBox_M019, .TextBox_M020,
                 .TextBox_M021, .TextBox_M022, .TextBox_M023, .TextBox_M024, .TextBox_M025, .TextBox_M026, .TextBox_M027, .TextBox_M028, .TextBox_M029, .TextBox_M030,
                 .TextBox_M031, .TextBox_M032, .TextBox_M033, .TextBox_M034, .TextBox_M035, .TextBox_M036, .TextBox_M037, .TextBox_M038, .TextBox_M039, .TextBox_M040,
                 .TextBox_M041, .TextBox_M042, .TextBox_M043, .TextBox_M044, .TextBox_M045, .TextBox_M046, .TextBox_M047, .TextBox_M048, .TextBox_M049, .TextBox_M050,
                 .TextBox_M051, .TextBox_M052, .TextBox_M053, .TextBox_M054, .TextBox_M055, .TextBox_M056, .TextBox_M057, .TextBox_M058, .TextBox_M059, .TextBox_M060},
                {.TextBox_M101, .TextBox_M102, .TextBox_M103, .TextBox_M104, .TextBox_M105, .TextBox_M106, .TextBox_M107, .TextBox_M108, .TextBox_M109, .TextBox_M110,
                 .TextBox_M111, .TextBox_M112, .TextBox_M113, .TextBox_M114, .TextBox_M115, .TextBox_M116, .TextBox_M117, .TextBox_M118, .TextBox_M119, .TextBox_M120,
                 .TextBox_M121, .TextBox_M122, .TextBox_M123, .TextBox_M124, .TextBox_M125, .TextBox_M126, .TextBox_M127, .TextBox_M128, .TextBox_M129, .TextBox_M130,
                 .TextBox_M131, .TextBox_M132, .TextBox_M133, .TextBox_M134, .TextBox_M135, .TextBox_M136, .TextBox_M137, .TextBox_M138, .TextBox_M139, .TextBox_M140,
                 .TextBox_M141, .TextBox_M142, .TextBox_M143, .TextBox_M144, .TextBox_M145, .TextBox_M146, .TextBox_M147, .TextBox_M148, .TextBox_M149, .TextBox_M150,
                 .TextBox_M151, .TextBox_M152, .TextBox_M153, .TextBox_M154, .TextBox_M155, .TextBox_M156, .TextBox_M157, .TextBox_M158, .TextBox_M159, .TextBox_M160},
                {.TextBox_M201, .TextBox_M202, .TextBox_M203, .TextBox_M204, .TextBox_M205, .TextBox_M206, .TextBox_M207, .TextBox_M208, .TextBox_M209, .TextBox_M210,
                 .TextBox_M211, .TextBox_M212, .TextBox_M213, .TextBox_M214, .TextBox_M215, .TextBox_M216, .TextBox_M217, .TextBox_M218, .TextBox_M219, .TextBox_M220,
                 .TextBox_M221, .TextBox_M222, .TextBox_M223, .TextBox_M224, .TextBox_M225, .TextBox_M226, .TextBox_M227, .TextBox_M228, .TextBox_M229, .TextBox_M230,
                 .TextBox_M231, .TextBox_M232, .TextBox_M233, .TextBox_M234, .TextBox_M235, .TextBox_M236, .TextBox_M237, .TextBox_M238, .TextBox_M239, .TextBox_M240,
                 .TextBox_M241, .TextBox_M242, .TextBox_M243, .TextBox_M244, .TextBox_M245, .TextBox_M246, .TextBox_M247, .TextBox_M248, .TextBox_M249, .TextBox_M250,
                 .TextBox_M251, .TextBox_M252, .TextBox_M253, .TextBox_M254, .TextBox_M255, .TextBox_M256, .TextBox_M257, .TextBox_M258, .TextBox_M259, .TextBox_M260},
                {.TextBox_M301, .TextBox_M302, .TextBox_M303, .TextBox_M304, .TextBox_M305, .TextBox_M306, .TextBox_M307, .TextBox_M308, .TextBox_M309, .TextBox_M310,
                 .TextBox_M311, .TextBox_M312, .TextBox_M313, .TextBox_M314, .TextBox_M315, .TextBox_M316, .TextBox_M317, .TextBox_M318, .TextBox_M319, .TextBox_M320,
                 .TextBox_M321, .TextBox_M322, .TextBox_M323, .TextBox_M324, .TextBox_M325, .TextBox_M326, .TextBox_M327, .TextBox_M328, .TextBox_M329, .TextBox_M330,
                 .TextBox_M331, .TextBox_M332, .TextBox_M333, .TextBox_M334, .TextBox_M335, .TextBox_M336, .TextBox_M337, .TextBox_M338, .TextBox_M339, .TextBox_M340,
                 .TextBox_M341, .TextBox_M342, .TextBox_M343, .TextBox_M344, .TextBox_M345, .TextBox_M346, .TextBox_M347, .TextBox_M348, .TextBox_M349, .TextBox_M350,
                 .TextBox_M351, .TextBox_M352, .TextBox_M353, .TextBox_M354, .TextBox_M355, .TextBox_M356, .TextBox_M357, .TextBox_M358, .TextBox_M359, .TextBox_M360},
                {.TextBox_M401, .TextBox_M402, .TextBox_M403, .TextBox_M404, .TextBox_M405, .TextBox_M406, .TextBox_M407, .TextBox_M408, .TextBox_M409, .TextBox_M410,
                 .TextBox_M411, .TextBox_M412, .TextBox_M413, .TextBox_M414, .TextBox_M415, .TextBox_M416, .TextBox_M417, .TextBox_M418, .TextBox_M419, .TextBox_M420,
                 .TextBox_M421, .TextBox_M422, .TextBox_M423, .TextBox_M424, .TextBox_M425, .TextBox_M426, .TextBox_M427, .TextBox_M428, .TextBox_M429, .TextBox_M430,
                 .TextBox_M431, .TextBox_M432, .TextBox_M433, .TextBox_M434, .TextBox_M435, .TextBox_M436, .TextBox_M437, .TextBox_M438, .TextBox_M439, .TextBox_M440,
                 .TextBox_M441, .TextBox_M442, .TextBox_M443, .TextBox_M444, .TextBox_M445, .TextBox_M446, .TextBox_M447, .TextBox_M448, .TextBox_M449, .TextBox_M450,
                 .TextBox_M451, .TextBox_M452, .TextBox_M453, .TextBox_M454, .TextBox_M455, .TextBox_M456, .TextBox_M457, .TextBox_M458, .TextBox_M459, .TextBox_M460},
                {.TextBox_M501, .TextBox_M502, .TextBox_M503, .TextBox_M504, .TextBox_M505, .TextBox_M506, .TextBox_M507, .TextBox_M508, .TextBox_M509, .TextBox_M510,
                 .TextBox_M511, .TextBox_M512, .TextBox_M513, .TextBox_M514, .TextBox_M515, .TextBox_M516, .TextBox_M517, .TextBox_M518, .TextBox_M519, .TextBox_M520,
                 .TextBox_M521, .TextBox_M522, .TextBox_M523, .TextBox_M524, .TextBox_M525, .TextBox_M526, .TextBox_M527, .TextBox_M528, .TextBox_M529, .TextBox_M530,
                 .TextBox_M531, .TextBox_M532, .TextBox_M533, .TextBox_M534, .TextBox_M535, .TextBox_M536, .TextBox_M537, .TextBox_M538, .TextBox_M539, .TextBox_M540,
                 .TextBox_M541, .TextBox_M542, .TextBox_M543, .TextBox_M544, .TextBox_M545, .TextBox_M546, .TextBox_M547, .TextBox_M548, .TextBox_M549, .TextBox_M550,
                 .TextBox_M551, .TextBox_M552, .TextBox_M553, .TextBox_M554, .TextBox_M555, .TextBox_M556, .TextBox_M557, .TextBox_M558, .TextBox_M559, .TextBox_M560},
                {.TextBox_M601, .TextBox_M602, .TextBox_M603, .TextBox_M604, .TextBox_M605, .TextBox_M606, .TextBox_M607, .TextBox_M608, .TextBox_M609, .TextBox_M610,
                 .TextBox_M611, .TextBox_M612, .TextBox_M613, .TextBox_M614, .TextBox_M615, .TextBox_M616, .TextBox_M617, .TextBox_M618, .TextBox_M619, .TextBox_M620,
                 .TextBox_M621, .TextBox_M622, .TextBox_M623, .TextBox_M624, .TextBox_M625, .TextBox_M626, .TextBox_M627, .TextBox_M628, .TextBox_M629, .TextBox_M630,
                 .TextBox_M631, .TextBox_M632, .TextBox_M633, .TextBox_M634, .TextBox_M635, .TextBox_M636, .TextBox_M637, .TextBox_M638, .TextBox_M639, .TextBox_M640,
                 .TextBox_M641, .TextBox_M642, .TextBox_M643, .TextBox_M644, .TextBox_M645, .TextBox_M646, .TextBox_M647, .TextBox_M648, .TextBox_M649, .TextBox_M650,
                 .TextBox_M651, .TextBox_M652, .TextBox_M653, .TextBox_M654, .TextBox_M655, .TextBox_M656, .TextBox_M657, .TextBox_M658, .TextBox_M659, .TextBox_M660},
                {.TextBox_M701, .TextBox_M702, .TextBox_M703, .TextBox_M704, .TextBox_M705, .TextBox_M706, .TextBox_M707, .TextBox_M708, .TextBox_M709, .TextBox_M710,
                 .TextBox_M711, .TextBox_M712, .TextBox_M713, .TextBox_M714, .TextBox_M715, .TextBox_M716, .TextBox_M717, .TextBox_M718, .TextBox_M719, .TextBox_M720,
                 .TextBox_M721, .TextBox_M722, .TextBox_M723, .TextBox_M724, .TextBox_M725, .TextBox_M726, .TextBox_M727, .TextBox_M728, .TextBox_M729, .TextBox_M730,
                 .TextBox_M731, .TextBox_M732, .TextBox_M733, .TextBox_M734, .TextBox_M735, .TextBox_M736, .TextBox_M737, .TextBox_M738, .TextBox_M739, .TextBox_M740,
                 .TextBox_M741, .TextBox_M742, .TextBox_M743, .TextBox_M744, .TextBox_M745, .TextBox_M746, .TextBox_M747, .TextBox_M748, .TextBox_M749, .TextBox_M750,
                 .TextBox_M751, .TextBox_M752, .TextBox_M753, .TextBox_M754, .TextBox_M755, .TextBox_M756, .TextBox_M757, .TextBox_M758, .TextBox_M759, .TextBox_M760}}
            '
            TextBox_S = {
                {.TextBox_S001, .TextBox_S002, .TextBox_S003, .TextBox_S004, .TextBox_S005, .TextBox_S006, .TextBox_S007, .TextBox_S008, .TextBox_S009, .TextBox_S010,
                 .TextBox_S011, .TextBox_S012, .TextBox_S013, .TextBox_S014, .TextBox_S015, .TextBox_S016, .TextBox_S017, .TextBox_S018, .TextBox_S019, .TextBox_S020,
                 .TextBox_S021, .TextBox_S022, .TextBox_S023, .TextBox_S024, .TextBox_S025, .TextBox_S026, .TextBox_S027, .TextBox_S028, .TextBox_S029, .TextBox_S030,
                 .TextBox_S031, .TextBox_S032, .TextBox_S033, .TextBox_S034, .TextBox_S035, .TextBox_S036, .TextBox_S037, .TextBox_S038, .TextBox_S039, .TextBox_S040,
                 .TextBox_S041, .TextBox_S042, .TextBox_S043, .TextBox_S044, .TextBox_S045, .TextBox_S046, .TextBox_S047, .TextBox_S048, .TextBox_S049, .TextBox_S050,
                 .TextBox_S051, .TextBox_S052, .TextBox_S053, .TextBox_S054, .TextBox_S055, .TextBox_S056, .TextBox_S057, .TextBox_S058, .TextBox_S059, .TextBox_S060},
                {.TextBox_S101, .TextBox_S102, .TextBox_S103, .TextBox_S104, .TextBox_S105, .TextBox_S106, .TextBox_S107, .TextBox_S108, .TextBox_S109, .TextBox_S110,
                 .TextBox_S111, .TextBox_S112, .TextBox_S113, .TextBox_S114, .TextBox_S115, .TextBox_S116, .TextBox_S117, .TextBox_S118, .TextBox_S119, .TextBox_S120,
                 .TextBox_S121, .TextBox_S122, .TextBox_S123, .TextBox_S124, .TextBox_S125, .TextBox_S126, .TextBox_S127, .TextBox_S128, .TextBox_S129, .TextBox_S130,
                 .TextBox_S131, .TextBox_S132, .TextBox_S133, .TextBox_S134, .TextBox_S135, .TextBox_S136, .TextBox_S137, .TextBox_S138, .TextBox_S139, .TextBox_S140,
                 .TextBox_S141, .TextBox_S142, .TextBox_S143, .TextBox_S144, .TextBox_S145, .TextBox_S146, .TextBox_S147, .TextBox_S148, .TextBox_S149, .TextBox_S150,
                 .TextBox_S151, .TextBox_S152, .TextBox_S153, .TextBox_S154, .TextBox_S155, .TextBox_S156, .TextBox_S157, .TextBox_S158, .TextBox_S159, .TextBox_S160},
                {.TextBox_S201, .TextBox_S202, .TextBox_S203, .TextBox_S204, .TextBox_S205, .TextBox_S206, .TextBox_S207, .TextBox_S208, .TextBox_S209, .TextBox_S210,
                 .TextBox_S211, .TextBox_S212, .TextBox_S213, .TextBox_S214, .TextBox_S215, .TextBox_S216, .TextBox_S217, .TextBox_S218, .TextBox_S219, .TextBox_S220,
                 .TextBox_S221, .TextBox_S222, .TextBox_S223, .TextBox_S224, .TextBox_S225, .TextBox_S226, .TextBox_S227, .TextBox_S228, .TextBox_S229, .TextBox_S230,
                 .TextBox_S231, .TextBox_S232, .TextBox_S233, .TextBox_S234, .TextBox_S235, .TextBox_S236, .TextBox_S237, .TextBox_S238, .TextBox_S239, .TextBox_S240,
                 .TextBox_S241, .TextBox_S242, .TextBox_S243, .TextBox_S244, .TextBox_S245, .TextBox_S246, .TextBox_S247, .TextBox_S248, .TextBox_S249, .TextBox_S250,
                 .TextBox_S251, .TextBox_S252, .TextBox_S253, .TextBox_S254, .TextBox_S255, .TextBox_S256, .TextBox_S257, .TextBox_S258, .TextBox_S259, .TextBox_S260},
                {.TextBox_S301, .TextBox_S302, .TextBox_S303, .TextBox_S304, .TextBox_S305, .TextBox_S306, .TextBox_S307, .TextBox_S308, .TextBox_S309, .TextBox_S310,
                 .TextBox_S311, .TextBox_S312, .TextBox_S313, .TextBox_S314, .TextBox_S315, .TextBox_S316, .TextBox_S317, .TextBox_S318, .TextBox_S319, .TextBox_S320,
                 .TextBox_S321, .TextBox_S322, .TextBox_S323, .TextBox_S324, .TextBox_S325, .TextBox_S326, .TextBox_S327, .TextBox_S328, .TextBox_S329, .TextBox_S330,
                 .TextBox_S331, .TextBox_S332, .TextBox_S333, .TextBox_S334, .TextBox_S335, .TextBox_S336, .TextBox_S337, .TextBox_S338, .TextBox_S339, .TextBox_S340,
                 .TextBox_S341, .TextBox_S342, .TextBox_S343, .TextBox_S344, .TextBox_S345, .TextBox_S346, .TextBox_S347, .TextBox_S348, .TextBox_S349, .TextBox_S350,
                 .TextBox_S351, .TextBox_S352, .TextBox_S353, .TextBox_S354, .TextBox_S355, .TextBox_S356, .TextBox_S357, .TextBox_S358, .TextBox_S359, .TextBox_S360},
                {.TextBox_S401, .TextBox_S402, .TextBox_S403, .TextBox_S404, .TextBox_S405, .TextBox_S406, .TextBox_S407, .TextBox_S408, .TextBox_S409, .TextBox_S410,
                 .TextBox_S411, .TextBox_S412, .TextBox_S413, .TextBox_S414, .TextBox_S415, .TextBox_S416, .TextBox_S417, .TextBox_S418, .TextBox_S419, .TextBox_S420,
                 .TextBox_S421, .TextBox_S422, .TextBox_S423, .TextBox_S424, .TextBox_S425, .TextBox_S426, .TextBox_S427, .TextBox_S428, .TextBox_S429, .TextBox_S430,
                 .TextBox_S431, .TextBox_S432, .TextBox_S433, .TextBox_S434, .TextBox_S435, .TextBox_S436, .TextBox_S437, .TextBox_S438, .TextBox_S439, .TextBox_S440,
                 .TextBox_S441, .TextBox_S442, .TextBox_S443, .TextBox_S444, .TextBox_S445, .TextBox_S446, .TextBox_S447, .TextBox_S448, .TextBox_S449, .TextBox_S450,
                 .TextBox_S451, .TextBox_S452, .TextBox_S453, .TextBox_S454, .TextBox_S455, .TextBox_S456, .TextBox_S457, .TextBox_S458, .TextBox_S459, .TextBox_S460},
                {.TextBox_S501, .TextBox_S502, .TextBox_S503, .TextBox_S504, .TextBox_S505, .TextBox_S506, .TextBox_S507, .TextBox_S508, .TextBox_S509, .TextBox_S510,
                 .TextBox_S511, .TextBox_S512, .TextBox_S513, .TextBox_S514, .TextBox_S515, .TextBox_S516, .TextBox_S517, .TextBox_S518, .TextBox_S519, .TextBox_S520,
                 .TextBox_S521, .TextBox_S522, .TextBox_S523, .TextBox_S524, .TextBox_S525, .TextBox_S526, .TextBox_S527, .TextBox_S528, .TextBox_S529, .TextBox_S530,
                 .TextBox_S531, .TextBox_S532, .TextBox_S533, .TextBox_S534, .TextBox_S535, .TextBox_S536, .TextBox_S537, .TextBox_S538, .TextBox_S539, .TextBox_S540,
                 .TextBox_S541, .TextBox_S542, .TextBox_S543, .TextBox_S544, .TextBox_S545, .TextBox_S546, .TextBox_S547, .TextBox_S548, .TextBox_S549, .TextBox_S550,
                 .TextBox_S551, .TextBox_S552, .TextBox_S553, .TextBox_S554, .TextBox_S555, .TextBox_S556, .TextBox_S557, .TextBox_S558, .TextBox_S559, .TextBox_S560},
                {.TextBox_S601, .TextBox_S602, .TextBox_S603, .TextBox_S604, .TextBox_S605, .TextBox_S606, .TextBox_S607, .TextBox_S608, .TextBox_S609, .TextBox_S610,
                 .TextBox_S611, .TextBox_S612, .TextBox_S613, .TextBox_S614, .TextBox_S615, .TextBox_S616, .TextBox_S617, .TextBox_S618, .TextBox_S619, .TextBox_S620,
                 .TextBox_S621, .TextBox_S622, .TextBox_S623, .TextBox_S624, .TextBox_S625, .TextBox_S626, .TextBox_S627, .TextBox_S628, .TextBox_S629, .TextBox_S630,
                 .TextBox_S631, .TextBox_S632, .TextBox_S633, .TextBox_S634, .TextBox_S635, .TextBox_S636, .TextBox_S637, .TextBox_S638, .TextBox_S639, .TextBox_S640,
                 .TextBox_S641, .TextBox_S642, .TextBox_S643, .TextBox_S644, .TextBox_S645, .TextBox_S646, .TextBox_S647, .TextBox_S648, .TextBox_S649, .TextBox_S650,
                 .TextBox_S651, .TextBox_S652, .TextBox_S653, .TextBox_S654, .TextBox_S655, .TextBox_S656, .TextBox_S657, .TextBox_S658, .TextBox_S659, .TextBox_S660},
                {.TextBox_S701, .TextBox_S702, .TextBox_S703, .TextBox_S704, .TextBox_S705, .TextBox_S706, .TextBox_S707, .TextBox_S708, .TextBox_S709, .TextBox_S710,
                 .TextBox_S711, .TextBox_S712, .TextBox_S713, .TextBox_S714, .TextBox_S715, .TextBox_S716, .TextBox_S717, .TextBox_S718, .TextBox_S719, .TextBox_S720,
                 .TextBox_S721, .TextBox_S722, .TextBox_S723, .TextBox_S724, .TextBox_S725, .TextBox_S726, .TextBox_S727, .TextBox_S728, .TextBox_S729, .TextBox_S730,
                 .TextBox_S731, .TextBox_S732, .TextBox_S733, .TextBox_S734, .TextBox_S735, .TextBox_S736, .TextBox_S737, .TextBox_S738, .TextBox_S739, .TextBox_S740,
                 .TextBox_S741, .TextBox_S742, .TextBox_S743, .TextBox_S744, .TextBox_S745, .TextBox_S746, .TextBox_S747, .TextBox_S748, .TextBox_S749, .TextBox_S750,
                 .TextBox_S751, .TextBox_S752, .TextBox_S753, .TextBox_S754, .TextBox_S755, .TextBox_S756, .TextBox_S757, .TextBox_S758, .TextBox_S759, .TextBox_S760}}
            '
            TextBox_X = {
                {.TextBox_X001, .TextBox_X002, .TextBox_X003, .TextBox_X004, .TextBox_X005, .TextBox_X006, .TextBox_X007, .TextBox_X008, .TextBox_X009, .TextBox_X010,
                 .TextBox_X011, .TextBox_X012, .TextBox_X013, .TextBox_X014, .TextBox_X015, .TextBox_X016, .TextBox_X017, .TextBox_X018, .TextBox_X019, .TextBox_X020,
                 .TextBox_X021, .TextBox_X022, .TextBox_X023, .TextBox_X024, .TextBox_X025, .TextBox_X026, .TextBox_X027, .TextBox_X028, .TextBox_X029, .TextBox_X030,
                 .TextBox_X031, .TextBox_X032, .TextBox_X033, .TextBox_X034, .TextBox_X035, .TextBox_X036, .TextBox_X037, .TextBox_X038, .TextBox_X039, .TextBox_X040,
                 .TextBox_X041, .TextBox_X042, .TextBox_X043, .TextBox_X044, .TextBox_X045, .TextBox_X046, .TextBox_X047, .TextBox_X048, .TextBox_X049, .TextBox_X050,
                 .TextBox_X051, .TextBox_X052, .TextBox_X053, .TextBox_X054, .TextBox_X055, .TextBox_X056, .TextBox_X057, .TextBox_X058, .TextBox_X059, .TextBox_X060},
                {.TextBox_X101, .TextBox_X102, .TextBox_X103, .TextBox_X104, .TextBox_X105, .TextBox_X106, .TextBox_X107, .TextBox_X108, .TextBox_X109, .TextBox_X110,
                 .TextBox_X111, .TextBox_X112, .TextBox_X113, .TextBox_X114, .TextBox_X115, .TextBox_X116, .TextBox_X117, .TextBox_X118, .TextBox_X119, .TextBox_X120,
                 .TextBox_X121, .TextBox_X122, .TextBox_X123, .TextBox_X124, .TextBox_X125, .TextBox_X126, .TextBox_X127, .TextBox_X128, .TextBox_X129, .TextBox_X130,
                 .TextBox_X131, .TextBox_X132, .TextBox_X133, .TextBox_X134, .TextBox_X135, .TextBox_X136, .TextBox_X137, .TextBox_X138, .TextBox_X139, .TextBox_X140,
                 .TextBox_X141, .TextBox_X142, .TextBox_X143, .TextBox_X144, .TextBox_X145, .TextBox_X146, .TextBox_X147, .TextBox_X148, .TextBox_X149, .TextBox_X150,
                 .TextBox_X151, .TextBox_X152, .TextBox_X153, .TextBox_X154, .TextBox_X155, .TextBox_X156, .TextBox_X157, .TextBox_X158, .TextBox_X159, .TextBox_X160},
                {.TextBox_X201, .TextBox_X202, .TextBox_X203, .TextBox_X204, .TextBox_X205, .TextBox_X206, .TextBox_X207, .TextBox_X208, .TextBox_X209, .TextBox_X210,
                 .TextBox_X211, .TextBox_X212, .TextBox_X213, .TextBox_X214, .TextBox_X215, .TextBox_X216, .TextBox_X217, .TextBox_X218, .TextBox_X219, .TextBox_X220,
                 .TextBox_X221, .TextBox_X222, .TextBox_X223, .TextBox_X224, .TextBox_X225, .TextBox_X226, .TextBox_X227, .TextBox_X228, .TextBox_X229, .TextBox_X230,
                 .TextBox_X231, .TextBox_X232, .TextBox_X233, .TextBox_X234, .TextBox_X235, .TextBox_X236, .TextBox_X237, .TextBox_X238, .TextBox_X239, .TextBox_X240,
                 .TextBox_X241, .TextBox_X242, .TextBox_X243, .TextBox_X244, .TextBox_X245, .TextBox_X246, .TextBox_X247, .TextBox_X248, .TextBox_X249, .TextBox_X250,
                 .TextBox_X251, .TextBox_X252, .TextBox_X253, .TextBox_X254, .TextBox_X255, .TextBox_X256, .TextBox_X257, .TextBox_X258, .TextBox_X259, .TextBox_X260},
                {.TextBox_X301, .TextBox_X302, .TextBox_X303, .TextBox_X304, .TextBox_X305, .TextBox_X306, .TextBox_X307, .TextBox_X308, .TextBox_X309, .TextBox_X310,
                 .TextBox_X311, .TextBox_X312, .TextBox_X313, .TextBox_X314, .TextBox_X315, .TextBox_X316, .TextBox_X317, .TextBox_X318, .TextBox_X319, .TextBox_X320,
                 .TextBox_X321, .TextBox_X322, .TextBox_X323, .TextBox_X324, .TextBox_X325, .TextBox_X326, .TextBox_X327, .TextBox_X328, .TextBox_X329, .TextBox_X330,
                 .TextBox_X331, .TextBox_X332, .TextBox_X333, .TextBox_X334, .TextBox_X335, .TextBox_X336, .TextBox_X337, .TextBox_X338, .TextBox_X339, .TextBox_X340,
                 .TextBox_X341, .TextBox_X342, .TextBox_X343, .TextBox_X344, .TextBox_X345, .TextBox_X346, .TextBox_X347, .TextBox_X348, .TextBox_X349, .TextBox_X350,
                 .TextBox_X351, .TextBox_X352, .TextBox_X353, .TextBox_X354, .TextBox_X355, .TextBox_X356, .TextBox_X357, .TextBox_X358, .TextBox_X359, .TextBox_X360},
                {.TextBox_X401, .TextBox_X402, .TextBox_X403, .TextBox_X404, .TextBox_X405, .TextBox_X406, .TextBox_X407, .TextBox_X408, .TextBox_X409, .TextBox_X410,
                 .TextBox_X411, .TextBox_X412, .TextBox_X413, .TextBox_X414, .TextBox_X415, .TextBox_X416, .TextBox_X417, .TextBox_X418, .TextBox_X419, .TextBox_X420,
                 .TextBox_X421, .TextBox_X422, .TextBox_X423, .TextBox_X424, .TextBox_X425, .TextBox_X426, .TextBox_X427, .TextBox_X428, .TextBox_X429, .TextBox_X430,
                 .TextBox_X431, .TextBox_X432, .TextBox_X433, .TextBox_X434, .TextBox_X435, .TextBox_X436, .TextBox_X437, .TextBox_X438, .TextBox_X439, .TextBox_X440,
                 .TextBox_X441, .TextBox_X442, .TextBox_X443, .TextBox_X444, .TextBox_X445, .TextBox_X446, .TextBox_X447, .TextBox_X448, .TextBox_X449, .TextBox_X450,
                 .TextBox_X451, .TextBox_X452, .TextBox_X453, .TextBox_X454, .TextBox_X455, .TextBox_X456, .TextBox_X457, .TextBox_X458, .TextBox_X459, .TextBox_X460},
                {.TextBox_X501, .TextBox_X502, .TextBox_X503, .TextBox_X504, .TextBox_X505, .TextBox_X506, .TextBox_X507, .TextBox_X508, .TextBox_X509, .TextBox_X510,
                 .TextBox_X511, .TextBox_X512, .TextBox_X513, .TextBox_X514, .TextBox_X515, .TextBox_X516, .TextBox_X517, .TextBox_X518, .TextBox_X519, .TextBox_X520,
                 .TextBox_X521, .TextBox_X522, .TextBox_X523, .TextBox_X524, .TextBox_X525, .TextBox_X526, .TextBox_X527, .TextBox_X528, .TextBox_X529, .TextBox_X530,
                 .TextBox_X531, .TextBox_X532, .TextBox_X533, .TextBox_X534, .TextBox_X535, .TextBox_X536, .TextBox_X537, .TextBox_X538, .TextBox_X539, .TextBox_X540,
                 .TextBox_X541, .TextBox_X542, .TextBox_X543, .TextBox_X544, .TextBox_X545, .TextBox_X546, .TextBox_X547, .TextBox_X548, .TextBox_X549, .TextBox_X550,
                 .TextBox_X551, .TextBox_X552, .TextBox_X553, .TextBox_X554, .TextBox_X555, .TextBox_X556, .TextBox_X557, .TextBox_X558, .TextBox_X559, .TextBox_X560},
                {.TextBox_X601, .TextBox_X602, .TextBox_X603, .TextBox_X604, .TextBox_X605, .TextBox_X606, .TextBox_X607, .TextBox_X608, .TextBox_X609, .TextBox_X610,
                 .TextBox_X611, .TextBox_X612, .TextBox_X613, .TextBox_X614, .TextBox_X615, .TextBox_X616, .TextBox_X617, .TextBox_X618, .TextBox_X619, .TextBox_X620,
                 .TextBox_X621, .TextBox_X622, .TextBox_X623, .TextBox_X624, .TextBox_X625, .TextBox_X626, .TextBox_X627, .TextBox_X628, .TextBox_X629, .TextBox_X630,
                 .TextBox_X631, .TextBox_X632, .TextBox_X633, .TextBox_X634, .TextBox_X635, .TextBox_X636, .TextBox_X637, .TextBox_X638, .TextBox_X639, .TextBox_X640,
                 .TextBox_X641, .TextBox_X642, .TextBox_X643, .TextBox_X644, .TextBox_X645, .TextBox_X646, .TextBox_X647, .TextBox_X648, .TextBox_X649, .TextBox_X650,
                 .TextBox_X651, .TextBox_X652, .TextBox_X653, .TextBox_X654, .TextBox_X655, .TextBox_X656, .TextBox_X657, .TextBox_X658, .TextBox_X659, .TextBox_X660},
                {.TextBox_X701, .TextBox_X702, .TextBox_X703, .TextBox_X704, .TextBox_X705, .TextBox_X706, .TextBox_X707, .TextBox_X708, .TextBox_X709, .TextBox_X710,
                 .TextBox_X711, .TextBox_X712, .TextBox_X713, .TextBox_X714, .TextBox_X715, .TextBox_X716, .TextBox_X717, .TextBox_X718, .TextBox_X719, .TextBox_X720,
                 .TextBox_X721, .TextBox_X722, .TextBox_X723, .TextBox_X724, .TextBox_X725, .TextBox_X726, .TextBox_X727, .TextBox_X728, .TextBox_X729, .TextBox_X730,
                 .TextBox_X731, .TextBox_X732, .TextBox_X733, .TextBox_X734, .TextBox_X735, .TextBox_X736, .TextBox_X737, .TextBox_X738, .TextBox_X739, .TextBox_X740,
                 .TextBox_X741, .TextBox_X742, .TextBox_X743, .TextBox_X744, .TextBox_X745, .TextBox_X746, .TextBox_X747, .TextBox_X748, .TextBox_X749, .TextBox_X750,
                 .TextBox_X751, .TextBox_X752, .TextBox_X753, .TextBox_X754, .TextBox_X755, .TextBox_X756, .TextBox_X757, .TextBox_X758, .TextBox_X759, .TextBox_X760}}
            '
            TextBox_Y = {
                {.TextBox_Y001, .TextBox_Y002, .TextBox_Y003, .TextBox_Y004, .TextBox_Y005, .TextBox_Y006, .TextBox_Y007, .TextBox_Y008, .TextBox_Y009, .TextBox_Y010,
                 .TextBox_Y011, .TextBox_Y012, .TextBox_Y013, .TextBox_Y014, .TextBox_Y015, .TextBox_Y016, .TextBox_Y017, .TextBox_Y018, .TextBox_Y019, .TextBox_Y020,
                 .TextBox_Y021, .TextBox_Y022, .TextBox_Y023, .TextBox_Y024, .TextBox_Y025, .TextBox_Y026, .TextBox_Y027, .TextBox_Y028, .TextBox_Y029, .TextBox_Y030,
                 .TextBox_Y031, .TextBox_Y032, .TextBox_Y033, .TextBox_Y034, .TextBox_Y035, .TextBox_Y036, .TextBox_Y037, .TextBox_Y038, .TextBox_Y039, .TextBox_Y040,
                 .TextBox_Y041, .TextBox_Y042, .TextBox_Y043, .TextBox_Y044, .TextBox_Y045, .TextBox_Y046, .TextBox_Y047, .TextBox_Y048, .TextBox_Y049, .TextBox_Y050,
                 .TextBox_Y051, .TextBox_Y052, .TextBox_Y053, .TextBox_Y054, .TextBox_Y055, .TextBox_Y056, .TextBox_Y057, .TextBox_Y058, .TextBox_Y059, .TextBox_Y060},
                {.TextBox_Y101, .TextBox_Y102, .TextBox_Y103, .TextBox_Y104, .TextBox_Y105, .TextBox_Y106, .TextBox_Y107, .TextBox_Y108, .TextBox_Y109, .TextBox_Y110,
                 .TextBox_Y111, .TextBox_Y112, .TextBox_Y113, .TextBox_Y114, .TextBox_Y115, .TextBox_Y116, .TextBox_Y117, .TextBox_Y118, .TextBox_Y119, .TextBox_Y120,
                 .TextBox_Y121, .TextBox_Y122, .TextBox_Y123, .TextBox_Y124, .TextBox_Y125, .TextBox_Y126, .TextBox_Y127, .TextBox_Y128, .TextBox_Y129, .TextBox_Y130,
                 .TextBox_Y131, .TextBox_Y132, .TextBox_Y133, .TextBox_Y134, .TextBox_Y135, .TextBox_Y136, .TextBox_Y137, .TextBox_Y138, .TextBox_Y139, .TextBox_Y140,
                 .TextBox_Y141, .TextBox_Y142, .TextBox_Y143, .TextBox_Y144, .TextBox_Y145, .TextBox_Y146, .TextBox_Y147, .TextBox_Y148, .TextBox_Y149, .TextBox_Y150,
                 .TextBox_Y151, .TextBox_Y152, .TextBox_Y153, .TextBox_Y154, .TextBox_Y155, .TextBox_Y156, .TextBox_Y157, .TextBox_Y158, .TextBox_Y159, .TextBox_Y160},
                {.TextBox_Y201, .TextBox_Y202, .TextBox_Y203, .TextBox_Y204, .TextBox_Y205, .TextBox_Y206, .TextBox_Y207, .TextBox_Y208, .TextBox_Y209, .TextBox_Y210,
                 .TextBox_Y211, .TextBox_Y212, .TextBox_Y213, .TextBox_Y214, .TextBox_Y215, .TextBox_Y216, .TextBox_Y217, .TextBox_Y218, .TextBox_Y219, .TextBox_Y220,
                 .TextBox_Y221, .TextBox_Y222, .TextBox_Y223, .TextBox_Y224, .TextBox_Y225, .TextBox_Y226, .TextBox_Y227, .TextBox_Y228, .TextBox_Y229, .TextBox_Y230,
                 .TextBox_Y231, .TextBox_Y232, .TextBox_Y233, .TextBox_Y234, .TextBox_Y235, .TextBox_Y236, .TextBox_Y237, .TextBox_Y238, .TextBox_Y239, .TextBox_Y240,
                 .TextBox_Y241, .TextBox_Y242, .TextBox_Y243, .TextBox_Y244, .TextBox_Y245, .TextBox_Y246, .TextBox_Y247, .TextBox_Y248, .TextBox_Y249, .TextBox_Y250,
                 .TextBox_Y251, .TextBox_Y252, .TextBox_Y253, .TextBox_Y254, .TextBox_Y255, .TextBox_Y256, .TextBox_Y257, .TextBox_Y258, .TextBox_Y259, .TextBox_Y260},
                {.TextBox_Y301, .TextBox_Y302, .TextBox_Y303, .TextBox_Y304, .TextBox_Y305, .TextBox_Y306, .TextBox_Y307, .TextBox_Y308, .TextBox_Y309, .TextBox_Y310,
                 .TextBox_Y311, .TextBox_Y312, .TextBox_Y313, .TextBox_Y314, .TextBox_Y315, .TextBox_Y316, .TextBox_Y317, .TextBox_Y318, .TextBox_Y319, .TextBox_Y320,
                 .TextBox_Y321, .TextBox_Y322, .TextBox_Y323, .TextBox_Y324, .TextBox_Y325, .TextBox_Y326, .TextBox_Y327, .TextBox_Y328, .TextBox_Y329, .TextBox_Y330,
                 .TextBox_Y331, .TextBox_Y332, .TextBox_Y333, .TextBox_Y334, .TextBox_Y335, .TextBox_Y336, .TextBox_Y337, .TextBox_Y338, .TextBox_Y339, .TextBox_Y340,
                 .TextBox_Y341, .TextBox_Y342, .TextBox_Y343, .TextBox_Y344, .TextBox_Y345, .TextBox_Y346, .TextBox_Y347, .TextBox_Y348, .TextBox_Y349, .TextBox_Y350,
                 .TextBox_Y351, .TextBox_Y352, .TextBox_Y353, .TextBox_Y354, .TextBox_Y355, .TextBox_Y356, .TextBox_Y357, .TextBox_Y358, .TextBox_Y359, .TextBox_Y360},
                {.TextBox_Y401, .TextBox_Y402, .TextBox_Y403, .TextBox_Y404, .TextBox_Y405, .TextBox_Y406, .TextBox_Y407, .TextBox_Y408, .TextBox_Y409, .TextBox_Y410,
                 .TextBox_Y411, .TextBox_Y412, .TextBox_Y413, .TextBox_Y414, .TextBox_Y415, .TextBox_Y416, .TextBox_Y417, .TextBox_Y418, .TextBox_Y419, .TextBox_Y420,
                 .TextBox_Y421, .TextBox_Y422, .TextBox_Y423, .TextBox_Y424, .TextBox_Y425, .TextBox_Y426, .TextBox_Y427, .TextBox_Y428, .TextBox_Y429, .TextBox_Y430,
                 .TextBox_Y431, .TextBox_Y432, .TextBox_Y433, .TextBox_Y434, .TextBox_Y435, .TextBox_Y436, .TextBox_Y437, .TextBox_Y438, .TextBox_Y439, .TextBox_Y440,
                 .TextBox_Y441, .TextBox_Y442, .TextBox_Y443, .TextBox_Y444, .TextBox_Y445, .TextBox_Y446, .TextBox_Y447, .TextBox_Y448, .TextBox_Y449, .TextBox_Y450,
                 .TextBox_Y451, .TextBox_Y452, .TextBox_Y453, .TextBox_Y454, .TextBox_Y455, .TextBox_Y456, .TextBox_Y457, .TextBox_Y458, .TextBox_Y459, .TextBox_Y460},
                {.TextBox_Y501, .TextBox_Y502, .TextBox_Y503, .TextBox_Y504, .TextBox_Y505, .TextBox_Y506, .TextBox_Y507, .TextBox_Y508, .TextBox_Y509, .TextBox_Y510,
                 .TextBox_Y511, .TextBox_Y512, .TextBox_Y513, .TextBox_Y514, .TextBox_Y515, .TextBox_Y516, .TextBox_Y517, .TextBox_Y518, .TextBox_Y519, .TextBox_Y520,
                 .TextBox_Y521, .TextBox_Y522, .TextBox_Y523, .TextBox_Y524, .TextBox_Y525, .TextBox_Y526, .TextBox_Y527, .TextBox_Y528, .TextBox_Y529, .TextBox_Y530,
                 .TextBox_Y531, .TextBox_Y532, .TextBox_Y533, .TextBox_Y534, .TextBox_Y535, .TextBox_Y536, .TextBox_Y537, .TextBox_Y538, .TextBox_Y539, .TextBox_Y540,
                 .TextBox_Y541, .TextBox_Y542, .TextBox_Y543, .TextBox_Y544, .TextBox_Y545, .TextBox_Y546, .TextBox_Y547, .TextBox_Y548, .TextBox_Y549, .TextBox_Y550,
                 .TextBox_Y551, .TextBox_Y552, .TextBox_Y553, .TextBox_Y554, .TextBox_Y555, .TextBox_Y556, .TextBox_Y557, .TextBox_Y558, .TextBox_Y559, .TextBox_Y560},
                {.TextBox_Y601, .TextBox_Y602, .TextBox_Y603, .TextBox_Y604, .TextBox_Y605, .TextBox_Y606, .TextBox_Y607, .TextBox_Y608, .TextBox_Y609, .TextBox_Y610,
                 .TextBox_Y611, .TextBox_Y612, .TextBox_Y613, .TextBox_Y614, .TextBox_Y615, .TextBox_Y616, .TextBox_Y617, .TextBox_Y618, .TextBox_Y619, .TextBox_Y620,
                 .TextBox_Y621, .TextBox_Y622, .TextBox_Y623, .TextBox_Y624, .TextBox_Y625, .TextBox_Y626, .TextBox_Y627, .TextBox_Y628, .TextBox_Y629, .TextBox_Y630,
                 .TextBox_Y631, .TextBox_Y632, .TextBox_Y633, .TextBox_Y634, .TextBox_Y635, .TextBox_Y636, .TextBox_Y637, .TextBox_Y638, .TextBox_Y639, .TextBox_Y640,
                 .TextBox_Y641, .TextBox_Y642, .TextBox_Y643, .TextBox_Y644, .TextBox_Y645, .TextBox_Y646, .TextBox_Y647, .TextBox_Y648, .TextBox_Y649, .TextBox_Y650,
                 .TextBox_Y651, .TextBox_Y652, .TextBox_Y653, .TextBox_Y654, .TextBox_Y655, .TextBox_Y656, .TextBox_Y657, .TextBox_Y658, .TextBox_Y659, .TextBox_Y660},
                {.TextBox_Y701, .TextBox_Y702, .TextBox_Y703, .TextBox_Y704, .TextBox_Y705, .TextBox_Y706, .TextBox_Y707, .TextBox_Y708, .TextBox_Y709, .TextBox_Y710,
                 .TextBox_Y711, .TextBox_Y712, .TextBox_Y713, .TextBox_Y714, .TextBox_Y715, .TextBox_Y716, .TextBox_Y717, .TextBox_Y718, .TextBox_Y719, .TextBox_Y720,
                 .TextBox_Y721, .TextBox_Y722, .TextBox_Y723, .TextBox_Y724, .TextBox_Y725, .TextBox_Y726, .TextBox_Y727, .TextBox_Y728, .TextBox_Y729, .TextBox_Y730,
                 .TextBox_Y731, .TextBox_Y732, .TextBox_Y733, .TextBox_Y734, .TextBox_Y735, .TextBox_Y736, .TextBox_Y737, .TextBox_Y738, .TextBox_Y739, .TextBox_Y740,
                 .TextBox_Y741, .TextBox_Y742, .TextBox_Y743, .TextBox_Y744, .TextBox_Y745, .TextBox_Y746, .TextBox_Y747, .TextBox_Y748, .TextBox_Y749, .TextBox_Y750,
                 .TextBox_Y751, .TextBox_Y752, .TextBox_Y753, .TextBox_Y754, .TextBox_Y755, .TextBox_Y756, .TextBox_Y757, .TextBox_Y758, .TextBox_Y759, .TextBox_Y760}}
            '
            TextBox_SS = {
                {.TextBox_SS001, .TextBox_SS002, .TextBox_SS003, .TextBox_SS004, .TextBox_SS005, .TextBox_SS006, .TextBox_SS007, .TextBox_SS008, .TextBox_SS009, .TextBox_SS010,
                 .TextBox_SS011, .TextBox_SS012, .TextBox_SS013, .TextBox_SS014, .TextBox_SS015, .TextBox_SS016, .TextBox_SS017, .TextBox_SS018, .TextBox_SS019, .TextBox_SS020,
                 .TextBox_SS021, .TextBox_SS022, .TextBox_SS023, .TextBox_SS024, .TextBox_SS025, .TextBox_SS026, .TextBox_SS027, .TextBox_SS028, .TextBox_SS029, .TextBox_SS030,
                 .TextBox_SS031, .TextBox_SS032, .TextBox_SS033, .TextBox_SS034, .TextBox_SS035, .TextBox_SS036, .TextBox_SS037, .TextBox_SS038, .TextBox_SS039, .TextBox_SS040,
                 .TextBox_SS041, .TextBox_SS042, .TextBox_SS043, .TextBox_SS044, .TextBox_SS045, .TextBox_SS046, .TextBox_SS047, .TextBox_SS048, .TextBox_SS049, .TextBox_SS050,
                 .TextBox_SS051, .TextBox_SS052, .TextBox_SS053, .TextBox_SS054, .TextBox_SS055, .TextBox_SS056, .TextBox_SS057, .TextBox_SS058, .TextBox_SS059, .TextBox_SS060},
                {.TextBox_SS101, .TextBox_SS102, .TextBox_SS103, .TextBox_SS104, .TextBox_SS105, .TextBox_SS106, .TextBox_SS107, .TextBox_SS108, .TextBox_SS109, .TextBox_SS110,
                 .TextBox_SS111, .TextBox_SS112, .TextBox_SS113, .TextBox_SS114, .TextBox_SS115, .TextBox_SS116, .TextBox_SS117, .TextBox_SS118, .TextBox_SS119, .TextBox_SS120,
                 .TextBox_SS121, .TextBox_SS122, .TextBox_SS123, .TextBox_SS124, .TextBox_SS125, .TextBox_SS126, .TextBox_SS127, .TextBox_SS128, .TextBox_SS129, .TextBox_SS130,
                 .TextBox_SS131, .TextBox_SS132, .TextBox_SS133, .TextBox_SS134, .TextBox_SS135, .TextBox_SS136, .TextBox_SS137, .TextBox_SS138, .TextBox_SS139, .TextBox_SS140,
                 .TextBox_SS141, .TextBox_SS142, .TextBox_SS143, .TextBox_SS144, .TextBox_SS145, .TextBox_SS146, .TextBox_SS147, .TextBox_SS148, .TextBox_SS149, .TextBox_SS150,
                 .TextBox_SS151, .TextBox_SS152, .TextBox_SS153, .TextBox_SS154, .TextBox_SS155, .TextBox_SS156, .TextBox_SS157, .TextBox_SS158, .TextBox_SS159, .TextBox_SS160},
                {.TextBox_SS201, .TextBox_SS202, .TextBox_SS203, .TextBox_SS204, .TextBox_SS205, .TextBox_SS206, .TextBox_SS207, .TextBox_SS208, .TextBox_SS209, .TextBox_SS210,
                 .TextBox_SS211, .TextBox_SS212, .TextBox_SS213, .TextBox_SS214, .TextBox_SS215, .TextBox_SS216, .TextBox_SS217, .TextBox_SS218, .TextBox_SS219, .TextBox_SS220,
                 .TextBox_SS221, .TextBox_SS222, .TextBox_SS223, .TextBox_SS224, .TextBox_SS225, .TextBox_SS226, .TextBox_SS227, .TextBox_SS228, .TextBox_SS229, .TextBox_SS230,
                 .TextBox_SS231, .TextBox_SS232, .TextBox_SS233, .TextBox_SS234, .TextBox_SS235, .TextBox_SS236, .TextBox_SS237, .TextBox_SS238, .TextBox_SS239, .TextBox_SS240,
                 .TextBox_SS241, .TextBox_SS242, .TextBox_SS243, .TextBox_SS244, .TextBox_SS245, .TextBox_SS246, .TextBox_SS247, .TextBox_SS248, .TextBox_SS249, .TextBox_SS250,
                 .TextBox_SS251, .TextBox_SS252, .TextBox_SS253, .TextBox_SS254, .TextBox_SS255, .TextBox_SS256, .TextBox_SS257, .TextBox_SS258, .TextBox_SS259, .TextBox_SS260},
                {.TextBox_SS301, .TextBox_SS302, .TextBox_SS303, .TextBox_SS304, .TextBox_SS305, .TextBox_SS306, .TextBox_SS307, .TextBox_SS308, .TextBox_SS309, .TextBox_SS310,
                 .TextBox_SS311, .TextBox_SS312, .TextBox_SS313, .TextBox_SS314, .TextBox_SS315, .TextBox_SS316, .TextBox_SS317, .TextBox_SS318, .TextBox_SS319, .TextBox_SS320,
                 .TextBox_SS321, .TextBox_SS322, .TextBox_SS323, .TextBox_SS324, .TextBox_SS325, .TextBox_SS326, .TextBox_SS327, .TextBox_SS328, .TextBox_SS329, .TextBox_SS330,
                 .TextBox_SS331, .TextBox_SS332, .TextBox_SS333, .TextBox_SS334, .TextBox_SS335, .TextBox_SS336, .TextBox_SS337, .TextBox_SS338, .TextBox_SS339, .TextBox_SS340,
                 .TextBox_SS341, .TextBox_SS342, .TextBox_SS343, .TextBox_SS344, .TextBox_SS345, .TextBox_SS346, .TextBox_SS347, .TextBox_SS348, .TextBox_SS349, .TextBox_SS350,
                 .TextBox_SS351, .TextBox_SS352, .TextBox_SS353, .TextBox_SS354, .TextBox_SS355, .TextBox_SS356, .TextBox_SS357, .TextBox_SS358, .TextBox_SS359, .TextBox_SS360},
                {.TextBox_SS401, .TextBox_SS402, .TextBox_SS403, .TextBox_SS404, .TextBox_SS405, .TextBox_SS406, .TextBox_SS407, .TextBox_SS408, .TextBox_SS409, .TextBox_SS410,
                 .TextBox_SS411, .TextBox_SS412, .TextBox_SS413, .TextBox_SS414, .TextBox_SS415, .TextBox_SS416, .TextBox_SS417, .TextBox_SS418, .TextBox_SS419, .TextBox_SS420,
                 .TextBox_SS421, .TextBox_SS422, .TextBox_SS423, .TextBox_SS424, .TextBox_SS425, .TextBox_SS426, .TextBox_SS427, .TextBox_SS428, .TextBox_SS429, .TextBox_SS430,
                 .TextBox_SS431, .TextBox_SS432, .TextBox_SS433, .TextBox_SS434, .TextBox_SS435, .TextBox_SS436, .TextBox_SS437, .TextBox_SS438, .TextBox_SS439, .TextBox_SS440,
                 .TextBox_SS441, .TextBox_SS442, .TextBox_SS443, .TextBox_SS444, .TextBox_SS445, .TextBox_SS446, .TextBox_SS447, .TextBox_SS448, .TextBox_SS449, .TextBox_SS450,
                 .TextBox_SS451, .TextBox_SS452, .TextBox_SS453, .TextBox_SS454, .TextBox_SS455, .TextBox_SS456, .TextBox_SS457, .TextBox_SS458, .TextBox_SS459, .TextBox_SS460},
                {.TextBox_SS501, .TextBox_SS502, .TextBox_SS503, .TextBox_SS504, .TextBox_SS505, .TextBox_SS506, .TextBox_SS507, .TextBox_SS508, .TextBox_SS509, .TextBox_SS510,
                 .TextBox_SS511, .TextBox_SS512, .TextBox_SS513, .TextBox_SS514, .TextBox_SS515, .TextBox_SS516, .TextBox_SS517, .TextBox_SS518, .TextBox_SS519, .TextBox_SS520,
                 .TextBox_SS521, .TextBox_SS522, .TextBox_SS523, .TextBox_SS524, .TextBox_SS525, .TextBox_SS526, .TextBox_SS527, .TextBox_SS528, .TextBox_SS529, .TextBox_SS530,
                 .TextBox_SS531, .TextBox_SS532, .TextBox_SS533, .TextBox_SS534, .TextBox_SS535, .TextBox_SS536, .TextBox_SS537, .TextBox_SS538, .TextBox_SS539, .TextBox_SS540,
                 .TextBox_SS541, .TextBox_SS542, .TextBox_SS543, .TextBox_SS544, .TextBox_SS545, .TextBox_SS546, .TextBox_SS547, .TextBox_SS548, .TextBox_SS549, .TextBox_SS550,
                 .TextBox_SS551, .TextBox_SS552, .TextBox_SS553, .TextBox_SS554, .TextBox_SS555, .TextBox_SS556, .TextBox_SS557, .TextBox_SS558, .TextBox_SS559, .TextBox_SS560},
                {.TextBox_SS601, .TextBox_SS602, .TextBox_SS603, .TextBox_SS604, .TextBox_SS605, .TextBox_SS606, .TextBox_SS607, .TextBox_SS608, .TextBox_SS609, .TextBox_SS610,
                 .TextBox_SS611, .TextBox_SS612, .TextBox_SS613, .TextBox_SS614, .TextBox_SS615, .TextBox_SS616, .TextBox_SS617, .TextBox_SS618, .TextBox_SS619, .TextBox_SS620,
                 .TextBox_SS621, .TextBox_SS622, .TextBox_SS623, .TextBox_SS624, .TextBox_SS625, .TextBox_SS626, .TextBox_SS627, .TextBox_SS628, .TextBox_SS629, .TextBox_SS630,
                 .TextBox_SS631, .TextBox_SS632, .TextBox_SS633, .TextBox_SS634, .TextBox_SS635, .TextBox_SS636, .TextBox_SS637, .TextBox_SS638, .TextBox_SS639, .TextBox_SS640,
                 .TextBox_SS641, .TextBox_SS642, .TextBox_SS643, .TextBox_SS644, .TextBox_SS645, .TextBox_SS646, .TextBox_SS647, .TextBox_SS648, .TextBox_SS649, .TextBox_SS650,
                 .TextBox_SS651, .TextBox_SS652, .TextBox_SS653, .TextBox_SS654, .TextBox_SS655, .TextBox_SS656, .TextBox_SS657, .TextBox_SS658, .TextBox_SS659, .TextBox_SS660},
                {.TextBox_SS701, .TextBox_SS702, .TextBox_SS703, .TextBox_SS704, .TextBox_SS705, .TextBox_SS706, .TextBox_SS707, .TextBox_SS708, .TextBox_SS709, .TextBox_SS710,
                 .TextBox_SS711, .TextBox_SS712, .TextBox_SS713, .TextBox_SS714, .TextBox_SS715, .TextBox_SS716, .TextBox_SS717, .TextBox_SS718, .TextBox_SS719, .TextBox_SS720,
                 .TextBox_SS721, .TextBox_SS722, .TextBox_SS723, .TextBox_SS724, .TextBox_SS725, .TextBox_SS726, .TextBox_SS727, .TextBox_SS728, .TextBox_SS729, .TextBox_SS730,
                 .TextBox_SS731, .TextBox_SS732, .TextBox_SS733, .TextBox_SS734, .TextBox_SS735, .TextBox_SS736, .TextBox_SS737, .TextBox_SS738, .TextBox_SS739, .TextBox_SS740,
                 .TextBox_SS741, .TextBox_SS742, .TextBox_SS743, .TextBox_SS744, .TextBox_SS745, .TextBox_SS746, .TextBox_SS747, .TextBox_SS748, .TextBox_SS749, .TextBox_SS750,
                 .TextBox_SS751, .TextBox_SS752, .TextBox_SS753, .TextBox_SS754, .TextBox_SS755, .TextBox_SS756, .TextBox_SS757, .TextBox_SS758, .TextBox_SS759, .TextBox_SS760}}
        End With

    End Sub

End Class
