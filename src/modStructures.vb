Module modStructures

    ''' <summary>
    ''' A value type: fields that are never set stay Nothing or Date.MinValue.
    ''' </summary>
    Structure BitlockerInfo
        Dim RecoveryPassword As String
        Dim DistinguishedName As String
        Dim WhenCreated As Date
        Dim WhenChanged As Date
    End Structure

End Module
