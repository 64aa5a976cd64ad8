''' <summary>
''' Checks how Registration_Check sets UserPassword_Check from the registration file: with no file
''' it becomes 0, and a file that does not decrypt makes the check throw and leaves the value
''' unchanged. Both tests change this shared file.
''' </summary>
Public Class RegistrationTests

    ' Where Registration_Check looks for the registration file: beside the running exe.
    Private Shared ReadOnly IniFile As String = IO.Path.Combine(Application.StartupPath, "Mouse_Click.ini")

    <Fact>
    Public Sub NoRegistrationFile_LeavesTheProgramUnregistered()
        IO.File.Delete(IniFile)
        ' Set to 1 first, so that 0 shows the check reset it.
        CommonProgram.UserPassword_Check = 1
        CommonProgram.Registration_Check()
        Assert.Equal(0, CommonProgram.UserPassword_Check)
    End Sub

    <Fact>
    Public Sub FileThatIsNotEncrypted_ThrowsToTheCallerAndKeepsTheCheck()
        IO.File.WriteAllText(IniFile, "Taro Yamada, written as plain text")
        Try
            CommonProgram.UserPassword_Check = 0
            Assert.ThrowsAny(Of Exception)(Sub() CommonProgram.Registration_Check())
            Assert.Equal(0, CommonProgram.UserPassword_Check)
        Finally
            IO.File.Delete(IniFile)
        End Try
    End Sub

End Class
