Imports System.DirectoryServices

Module modRecords

    Public Class Record_Computers_Bitlocker
        Private _name As String
        Private _description As String
        Private _bitlockerrecoverykey As String
        Private _distinguishedname As String

        Private _whencreated As DateTime
        Private _whenchanged As DateTime

        ''' <summary>
        ''' Both dates arrive as strings and are converted to DateTime on assignment, using the
        ''' current culture. A string that cannot be parsed throws here, so no record is built.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal description As String, ByVal bitlockerrecoverykey As String, ByVal whencreated As String, ByVal whenchanged As String, ByVal distinguishedname As String)
            _name = name
            _description = description
            _bitlockerrecoverykey = bitlockerrecoverykey
            _whencreated = whencreated
            _whenchanged = whenchanged
            _distinguishedname = distinguishedname
        End Sub

        ''' <summary>
        ''' Name and the recovery key are read-only: only the constructor sets them. The other
        ''' fields can be changed after construction.
        ''' </summary>
        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        Public Property Description As String
            Get
                Return _description
            End Get
            Set(value As String)
                _description = value
            End Set
        End Property

        Public ReadOnly Property BitlockerRecoveryKey As String
            Get
                Return _bitlockerrecoverykey
            End Get
        End Property

        Public Property WhenCreated As DateTime
            Get
                Return _whencreated
            End Get
            Set(value As DateTime)
                _whencreated = value
            End Set
        End Property

        Public Property WhenChanged As DateTime
            Get
                Return _whenchanged
            End Get
            Set(value As DateTime)
                _whenchanged = value
            End Set
        End Property

        Public Property DistinguishedName As String
            Get
                Return _distinguishedname
            End Get
            Set(value As String)
                _distinguishedname = value
            End Set
        End Property

    End Class

End Module
