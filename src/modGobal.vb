Imports System.DirectoryServices
Module modGobal

    ''' <summary>
    ''' Returns a BitlockerInfo, or Nothing if the lookup fails after the error has been shown.
    ''' </summary>
    Public Function ReturnRecoveryKey(ByVal strComputerObjectLDAP As String)
        ''''############################
        ''''Purpose:   Search the Computer stated by the parameter
        ''''           and returns the Recovery Key attribute
        ''''Parameters: strComputerObjectLDAP: the LDAP path to the computer to get the Bitlocker Recovery Key from

        Try

            Using objSearchRoot As New DirectoryEntry(strComputerObjectLDAP), objSearcher As New DirectorySearcher

                objSearcher.SearchRoot = objSearchRoot
                ' A nonzero page size makes the server return results in
                ' pages, so results past its per-query limit are still read.
                objSearcher.PageSize = 1000
                objSearcher.Filter = "(&(objectClass=msFVE-RecoveryInformation))"
                ' Recovery records are stored beneath the computer object, so the search covers its
                ' whole subtree.
                objSearcher.SearchScope = SearchScope.Subtree

                Using objSearchResults As SearchResultCollection = objSearcher.FindAll


                    Dim BitlockerInfo As New BitlockerInfo

                    ' Each record overwrites the earlier values. With several records, each field holds
                    ' the last record that had it, so fields can come from different records.
                    For Each objResult As SearchResult In objSearchResults
                        If objResult.Properties.Contains("msFVE-RecoveryPassword") Then
                            BitlockerInfo.RecoveryPassword = objResult.Properties.Item("msFVE-RecoveryPassword")(0)
                        End If
                        If objResult.Properties.Contains("whencreated") Then
                            BitlockerInfo.WhenCreated = objResult.Properties.Item("whencreated")(0)
                        End If
                        If objResult.Properties.Contains("whenchanged") Then
                            BitlockerInfo.WhenChanged = objResult.Properties.Item("whenchanged")(0)
                        End If
                        If objResult.Properties.Contains("distinguishedname") Then
                            BitlockerInfo.DistinguishedName = objResult.Properties.Item("distinguishedname")(0)
                        End If

                    Next

                    Return BitlockerInfo
                End Using
            End Using

        Catch e As Exception
            MsgBox(e.Message)
        End Try

    End Function


End Module
