Imports Npgsql

Namespace Cylaza.Sysatro.CAS.BOL

    Public Class NurseStationBLL

        ' Marks the bed that the admission holds as relieved on the release date.
        Public Sub RRUpdateStatus(ByVal ipNo As String, ByVal ptNo As String, ByVal bdCode As String, ByVal rtCode As String, ByVal relDate As DateTime)
            Using connection As NpgsqlConnection = Connect()
                ' Only rows matching all four keys become 'R', whatever their earlier status; when
                ' no row matches, nothing changes and no error is raised, since the row count from
                ' ExecuteNonQuery is discarded.
                Using command As New NpgsqlCommand("UPDATE BED_STATUS SET BS_STATUS = 'R', BS_REL_DATE = @relDate " &
                                                   "WHERE BD_CODE = @bdCode AND RT_CODE = @rtCode AND IP_NO = @ipNo AND PT_NO = @ptNo", connection)
                    ' relDate is stored as given, so the bed and the request get equal release
                    ' dates only when the caller passes the same value here and to
                    ' RelieveRequestClose.
                    command.Parameters.AddWithValue("relDate", relDate)
                    command.Parameters.AddWithValue("bdCode", bdCode)
                    command.Parameters.AddWithValue("rtCode", rtCode)
                    command.Parameters.AddWithValue("ipNo", ipNo)
                    command.Parameters.AddWithValue("ptNo", ptNo)
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
