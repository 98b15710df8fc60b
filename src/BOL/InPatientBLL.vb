Imports Npgsql

Namespace Cylaza.Sysatro.CAS.BOL

    Public Class InPatientBLL

        ' Closes the admission's open relieve request; False when no open request matches.
        Public Function RelieveRequestClose(ByVal ipNo As String, ByVal ipcSlno As String, ByVal remarks As String, ByVal relDate As DateTime) As Boolean
            Using connection As NpgsqlConnection = Connect()
                ' The IRC_CLOSED = 'N' condition limits the update to a request that is still
                ' open, so closing an already closed request changes no row and the method returns
                ' False.
                Using command As New NpgsqlCommand("UPDATE IP_RELIEVE_REQUEST SET IRC_CLOSED = 'Y', IRC_ISSUE_REMARKS = @remarks, IRC_REL_DATE = @relDate " &
                                                   "WHERE IP_NO = @ipNo AND IPC_SLNO = @ipcSlno AND IRC_CLOSED = 'N'", connection)
                    command.Parameters.AddWithValue("remarks", remarks)
                    command.Parameters.AddWithValue("relDate", relDate)
                    command.Parameters.AddWithValue("ipNo", ipNo)
                    ' CInt throws on text that is not a whole number, such as "none", so such
                    ' input raises an exception instead of returning False.
                    command.Parameters.AddWithValue("ipcSlno", CInt(ipcSlno))
                    Return command.ExecuteNonQuery() > 0
                End Using
            End Using
        End Function

    End Class

End Namespace
