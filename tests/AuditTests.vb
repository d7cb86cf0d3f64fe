Imports Bitlocker_Password_Audit
Imports Xunit

''' <summary>
''' Needs the Active Directory stand-in (stubs/ad/start) running.
''' </summary>
Public Class AuditTests

    <Fact>
    Public Sub AuditListsEveryComputerWithItsLastRecoveryRecord()
        Dim frm As New frmMain
        frm.Show()
        frm.txtLDAPPath.Text = "LDAP://127.0.0.1:3890/ou=Computers,dc=example,dc=com"
        frm.btnAudit.PerformClick()
        Dim lstComputers As List(Of Record_Computers_Bitlocker) = frm.dgvComputers.DataSource
        frm.Close()

        Assert.Equal(2, lstComputers.Count)
        ' A computer without a recovery record keeps its row, with the record's fields empty.
        Dim PC01 = lstComputers.Single(Function(r) r.Name = "PC01")
        Assert.Equal("Reception desk", PC01.Description)
        Assert.Null(PC01.BitlockerRecoveryKey)
        Assert.Null(PC01.DistinguishedName)
        Assert.Equal(Date.MinValue, PC01.WhenCreated)
        ' With two records, every field comes from the later one.
        Dim PC02 = lstComputers.Single(Function(r) r.Name = "PC02")
        Assert.Equal("Finance laptop", PC02.Description)
        Assert.Equal("123456-234567-345678-456789-567890-678901-789012-890123", PC02.BitlockerRecoveryKey)
        Assert.Equal(New Date(2026, 12, 1, 10, 0, 0), PC02.WhenCreated)
        Assert.Equal(New Date(2026, 12, 3, 8, 30, 0), PC02.WhenChanged)
        Assert.StartsWith("cn=2026-12-01T10:00:00-00:00{A1B2C3D4", PC02.DistinguishedName)
    End Sub

End Class
