Imports System.Data.SqlClient

Namespace Global.ObredexCommon.Obredex.Data

    ''' <summary>Runs a command and hands its rows on; a closed connection is opened for the read and closed again.</summary>
    Public NotInheritable Class DataFill

        Private Sub New()
        End Sub

        ''' <summary>The command's rows as a table.</summary>
        Public Shared Function Datatable(command As SqlCommand) As Global.System.Data.DataTable
            Dim tablo As New Global.System.Data.DataTable
            Dim adaptor As New SqlDataAdapter(command)
            adaptor.Fill(tablo)
            Return tablo
        End Function

        ''' <summary>Runs the command and shows its rows in the grid.</summary>
        Public Shared Sub View(command As SqlCommand, grid As DevExpress.XtraGrid.GridControl)
            grid.DataSource = Datatable(command)
        End Sub

    End Class

End Namespace
