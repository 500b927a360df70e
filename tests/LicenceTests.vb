''' <summary>The licence classes: database path pinning, company name pinning, offline licence file.</summary>
Public Class LicenceTests
    ''' <summary>
    ''' When the platform reports no system directory, the root "/" is used, so the marker .dll
    ''' files still have a folder to be written to and deleted from.
    ''' </summary>
    Private Shared ReadOnly SysDir As String = If(Environment.SystemDirectory = "", "/", Environment.SystemDirectory)

    Private Shared Sub Clean()
        ' Deletes the four marker files before and after each licence test so that no test sees
        ' state pinned by another one; File.Delete does not throw for a file that is absent.
        For Each f In {"x11297116104", "x99109112110121", "x99109112110121x", "x99111110116"}
            File.Delete(Path.Combine(SysDir, f & ".dll"))
        Next
    End Sub

    Private Shared Sub WritePath(ByVal dbPath As String)
        ' Overwrites the pinned-path file with another path, A3DES-encrypted and wrapped in double
        ' quotes, so the next chk_unic call finds a path different from the one it pinned.
        File.WriteAllText(Path.Combine(SysDir, "x11297116104.dll"), """" & New A3DES("PLACEHOLDER_KEY").EncryptData(dbPath) & """")
    End Sub

    <Fact>
    Public Sub ChkUnicPinsTheDatabasePath()
        Clean()
        Try
            Dim chk As New Check_unic_Use
            ' The first call on a clean directory returns 1 and creates the path file; a repeated
            ' call still returns 1.
            Assert.Equal(1, chk.chk_unic())
            Assert.True(File.Exists(Path.Combine(SysDir, "x11297116104.dll")))
            Assert.Equal(1, chk.chk_unic())
            Dim other As String = Path.GetTempFileName()
            WritePath(other)
            ' While the stored path names another existing file, the check returns 2.
            Assert.Equal(2, chk.chk_unic())
            File.Delete(other)
            ' Once that other file is gone, the check returns 1 again, and it stays 1 on the next
            ' call.
            Assert.Equal(1, chk.chk_unic())
            Assert.Equal(1, chk.chk_unic())
        Finally
            Clean()
        End Try
    End Sub

    <Fact>
    Public Sub ChkUnicCompanyAllowsFiveChanges()
        Clean()
        Try
            Dim chk As New Check_unic_Use
            Using answer As New ModalAnswer
                Assert.Equal(1, chk.chk_unic_company("A"))
                Assert.Equal(1, chk.chk_unic_company("A"))
                ' Each new name from C1 to C6 still returns 1, and over the whole block
                ' ModalAnswer closes six boxes.
                For i = 1 To 6
                    Assert.Equal(1, chk.chk_unic_company("C" & i))
                Next
                Assert.Equal(6, answer.Answered.Count)
                ' After those changes a further new name gets 2, while the last accepted name, C6,
                ' still gets 1.
                Assert.Equal(2, chk.chk_unic_company("D"))
                Assert.Equal(1, chk.chk_unic_company("C6"))
            End Using
        Finally
            Clean()
        End Try
    End Sub

    <Fact>
    Public Sub NoLicenceFileIsNotRegistered()
        ' With no licence file in the startup folder, the offline check returns False.
        File.Delete(Path.Combine(Application.StartupPath, "Nesbatha.dll"))
        Assert.False(New Register().check_Offline_registered())
    End Sub
End Class
