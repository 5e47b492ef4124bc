''' <summary>
''' The local licence record: table ISIUX of database OSRIT, columns A, B and C.
''' </summary>
Public Class OSRITDataSet
    Inherits DataSet

    Public ReadOnly Property ISIUX As DataTable

    Public Sub New()
        DataSetName = "OSRITDataSet"
        ISIUX = Tables.Add("ISIUX")
        For Each columna As String In {"A", "B", "C"}
            ISIUX.Columns.Add(columna, GetType(String))
        Next
    End Sub
End Class

Namespace OSRITDataSetTableAdapters

    ''' <summary>
    ''' Reads and writes ISIUX through My.Settings.OSRITConnectionString. The table has no key
    ''' column, so a changed row is found by its original values.
    ''' </summary>
    Public Class ISIUXTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean

        Private Function CrearAdaptador() As MySql.Data.MySqlClient.MySqlDataAdapter
            Dim conexion As New MySql.Data.MySqlClient.MySqlConnection(My.Settings.OSRITConnectionString)
            Dim adaptador As New MySql.Data.MySqlClient.MySqlDataAdapter("SELECT A, B, C FROM ISIUX", conexion)
            adaptador.UpdateCommand = New MySql.Data.MySqlClient.MySqlCommand("UPDATE ISIUX SET A=@A, B=@B, C=@C WHERE A=@Original_A AND B=@Original_B AND C=@Original_C", conexion)
            For Each columna As String In {"A", "B", "C"}
                adaptador.UpdateCommand.Parameters.Add("@" & columna, MySql.Data.MySqlClient.MySqlDbType.VarChar, 0, columna)
                adaptador.UpdateCommand.Parameters.Add("@Original_" & columna, MySql.Data.MySqlClient.MySqlDbType.VarChar, 0, columna).SourceVersion = DataRowVersion.Original
            Next
            Return adaptador
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Return CrearAdaptador().Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return CrearAdaptador().Update(dataTable)
        End Function
    End Class
End Namespace
