Imports Npgsql

Namespace Cylaza.Sysatro.CAS.BOL

    Public Class MenuBLL

        ' The menus that the user holds in the hospital for the module and menu type; menuId, when given, narrows them to that menu.
        Public Function GetUserMenuData(ByVal hoCode As String, ByVal userCode As String, ByVal userName As String, ByVal moduleCode As String, ByVal menuType As String, ByVal menuId As String) As DataTable
            Using connection As NpgsqlConnection = Connect()
                ' The (@menuId = '' OR ...) condition makes an empty menuId match every menu of
                ' that user, module and type, while any other value keeps only the row with that
                ' CMENU_UNIQUEID; the one parameter is bound once and read twice.
                Using command As New NpgsqlCommand("SELECT CMENU_UNIQUEID FROM USER_MENU WHERE HO_CODE = @hoCode AND USER_CODE = @userCode " &
                                                   "AND MODULE_CODE = @moduleCode AND CMENU_TYPE = @menuType AND (@menuId = '' OR CMENU_UNIQUEID = @menuId)", connection)
                    command.Parameters.AddWithValue("hoCode", hoCode)
                    command.Parameters.AddWithValue("userCode", userCode)
                    command.Parameters.AddWithValue("moduleCode", moduleCode)
                    command.Parameters.AddWithValue("menuType", menuType)
                    command.Parameters.AddWithValue("menuId", menuId)
                    Dim table As New DataTable
                    ' Load reads every row from the reader into the table before the connection is
                    ' disposed, so the returned table is still usable after both Using blocks
                    ' close.
                    table.Load(command.ExecuteReader())
                    Return table
                End Using
            End Using
        End Function

    End Class

End Namespace
