' Runs an SQL query over ODBC and returns the rows as a DataTable, opening a new connection on
' each call from the connect string given to the constructor. Errors are caught rather than
' thrown; with ShowError set, the first failure shows a message box, raises On_Error and latches
' OnError.
Imports System.Data.Odbc
Imports System.Windows.Forms

Public Class clsOdbc
    Private _ConnectString As String = ""
    Private _ShowError As Boolean = False
    Private _OnError As Boolean = False
    Friend Event On_Error()

    Friend Sub New(ByVal strConnectString As String)
        _ConnectString = strConnectString
    End Sub

    Friend Function ffnc_objDataTable(ByVal strSQL As String) As DataTable
        Dim objDataTable As DataTable = Nothing
        Try
            ' The Using block disposes the adapter, command and connection even when Open or Fill
            ' throws.
            Using objAdapter As New OdbcDataAdapter, objCommand As New OdbcCommand, objConnection As New OdbcConnection
                objConnection.ConnectionString = _ConnectString
                objConnection.Open()
                objCommand.Connection = objConnection
                objCommand.CommandText = strSQL
                objAdapter.SelectCommand = objCommand
                objDataTable = New DataTable
                objAdapter.Fill(objDataTable)
            End Using
        Catch e As Exception
            objDataTable = Nothing
            ' Once OnError is True, later failures still return Nothing but show no message and
            ' raise no event.
            If Not _OnError AndAlso _ShowError Then
                _OnError = True
                MessageBox.Show(e.Message, "ODBC", MessageBoxButtons.OK, MessageBoxIcon.Error)
                RaiseEvent On_Error()
            End If
        End Try
        ' Nothing if connecting or Fill fails, never a partly filled table.
        Return objDataTable
    End Function

    Friend Property ShowError() As Boolean
        Get
            Return _ShowError
        End Get
        Set(ByVal value As Boolean)
            _ShowError = value
        End Set
    End Property

    Friend Property OnError() As Boolean
        Get
            Return _OnError
        End Get
        Set(ByVal value As Boolean)
            ' Setting this back to False lets the next failure alert again.
            _OnError = value
        End Set
    End Property

End Class
