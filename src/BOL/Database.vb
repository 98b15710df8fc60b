Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.BOL

    Friend Module Database

        ' An open connection to the database that Web.config names.
        Function Connect() As NpgsqlConnection
            Dim connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            connection.Open()
            Return connection
        End Function

    End Module

End Namespace
