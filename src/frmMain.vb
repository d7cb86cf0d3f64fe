Imports System.DirectoryServices
Public Class frmMain

    Private Sub btnAudit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAudit.Click
        ''''############################
        ''''Purpose:   Lists every computer beneath the LDAP path in the text box
        ''''           with its Bitlocker Recovery Key

        Dim lstComputers As New List(Of Record_Computers_Bitlocker)
        Try

            Using objSearchRoot As New DirectoryEntry(txtLDAPPath.Text), objSearcher As New DirectorySearcher

                objSearcher.SearchRoot = objSearchRoot
                ' As in ReturnRecoveryKey: paged, so computers past the server's per-query limit are listed too.
                objSearcher.PageSize = 1000
                objSearcher.Filter = "(objectClass=computer)"
                objSearcher.SearchScope = SearchScope.Subtree

                Using objSearchResults As SearchResultCollection = objSearcher.FindAll
                    For Each objResult As SearchResult In objSearchResults
                        Dim strDescription As String = ""
                        If objResult.Properties.Contains("description") Then
                            strDescription = objResult.Properties.Item("description")(0)
                        End If
                        Dim BitlockerInfo As BitlockerInfo = ReturnRecoveryKey(objResult.Path)
                        lstComputers.Add(New Record_Computers_Bitlocker(objResult.Properties.Item("name")(0), strDescription, BitlockerInfo.RecoveryPassword, BitlockerInfo.WhenCreated, BitlockerInfo.WhenChanged, BitlockerInfo.DistinguishedName))
                    Next
                End Using
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        dgvComputers.DataSource = lstComputers

    End Sub

End Class
