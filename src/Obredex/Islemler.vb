Imports System.Data.SqlClient

Namespace Global.ObredexCommon

    ''' <summary>The program's session: its name, the company database, the user and the shared command,
    ''' filled by the start from the settings.</summary>
    Public Module Islemler

        Public Property ApplicationName As String = ""
        Public Property SirketName As String = ""
        Public Property KulKod As String = ""
        Public Property LayoutPath As String = ""
        ''' <summary>A command on the program's connection; the screens open their own connections from its connection string.</summary>
        Public Property Command As New SqlCommand

        ''' <summary>The program's connection, that of Command.</summary>
        Public ReadOnly Property Connection As SqlConnection
            Get
                Return Command.Connection
            End Get
        End Property

    End Module

End Namespace
