' Stand-in for SQL Server Management Objects (Microsoft.SqlServer.Management.Smo): only the
' members the program calls. The real package needs a Windows DLL and cannot load under Mono.
' Like SMO, it reads the database names from the server with Windows authentication.
Namespace Microsoft.SqlServer.Management.Smo

    Public Class Server
        Private ReadOnly sName As String

        Public Sub New(ByVal name As String)
            sName = name
        End Sub

        Public ReadOnly Property Databases As List(Of Database)
            Get
                Dim lDatabases As New List(Of Database)
                Using cn As New SqlConnection("Data Source=" & sName & ";Initial Catalog=master;Integrated Security=True")
                    cn.Open()
                    Using cm As New SqlCommand("SELECT name FROM sys.databases ORDER BY name", cn)
                        Using dr As SqlDataReader = cm.ExecuteReader()
                            While dr.Read()
                                lDatabases.Add(New Database(dr.GetString(0)))
                            End While
                        End Using
                    End Using
                End Using
                Return lDatabases
            End Get
        End Property
    End Class

    Public Class Database
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String
    End Class

End Namespace
