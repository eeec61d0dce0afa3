' Follows the same read and write pattern as Eta for its own IDs. GetAll returns a read-only
' three-column table, GetDepartments a dictionary of integer lists, and the delete and link
' methods run parameterized commands that return True or False. Each call opens and closes its own
' connection from Constant.GetSQL_ConnectionString and logs failures through Networks.debug_log.
' ID 1 is reported as success without any database call.
Imports System.Data.SqlClient

Namespace 덫
Public Class Prof

    ''' <summary>
    ''' Works like Eta.GetAll but projects 댙댜, 댙댉 and 댙댊. Zero rows gives a table without columns,
    ''' and any exception returns the raw v_ReturnDT after logging.
    ''' </summary>
    Public Shared Function GetAll()

        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim v_SelectQuery As String = App.StringDecoder.댙()
        Dim v_ReturnDT As DataTable = New DataTable()

        v_SelectQuery = App.StringDecoder.댙댰() '2017. 01. 08. 추가. 2017. 02. 25. 수정.

        Try
            Using sqlConnect As SqlConnection = New SqlConnection(v_ConnectionString)
                sqlConnect.CreateCommand().CommandText = v_SelectQuery

                sqlConnect.Open()
                Using da As New SqlDataAdapter(v_SelectQuery, sqlConnect)
                    da.Fill(v_ReturnDT)
                End Using
                sqlConnect.Close()
            End Using

            'CHOOSE specific Column
            '=================================================================================================
            Dim dv_Temp As DataView = New DataView(v_ReturnDT)
            Dim v_DGridDT As DataTable = New DataTable()
            If dv_Temp.Count > 0 Then
                Dim dt_Temp As DataTable = dv_Temp.ToTable(False, App.StringDecoder.댙댜(), App.StringDecoder.댙댉(), App.StringDecoder.댙댊())
                '=================================================================================================

                v_DGridDT.Columns.Add(App.StringDecoder.댺(), GetType(Integer))
                v_DGridDT.Columns.Add(App.StringDecoder.댞(), GetType(String))
                v_DGridDT.Columns.Add(App.StringDecoder.댱(), GetType(String))

                For Each foundRow As DataRow In dt_Temp.Rows
                    v_DGridDT.Rows.Add(foundRow(0), foundRow(1), foundRow(2))
                Next

                v_DGridDT.Columns(0).ReadOnly = True 'ID.
                v_DGridDT.Columns(1).ReadOnly = True
                v_DGridDT.Columns(2).ReadOnly = True
            End If

            Return v_DGridDT
        Catch e As Exception
            Networks.debug_log(App.StringDecoder.댙댶() + e.ToString())
        End Try

        Return v_ReturnDT
    End Function
    ''' <summary>
    ''' Groups the query's pairs by the 덥 column into lists of 댙뎀 values, keeping duplicates and row
    ''' order. For example, rows (7,2), (9,1) and (7,3) give {7: [2, 3], 9: [1]}. No rows gives an
    ''' empty dictionary.
    ''' </summary>
    Public Shared Function GetDepartments(ByVal as_ProfID As Integer)
        ' as_ProfID appears twice in the text, once after each of the first two pieces.
        Dim v_SelectQuery As String = App.StringDecoder.댙댨() + CStr(as_ProfID) + App.StringDecoder.댙덎() + CStr(as_ProfID)
        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim v_ReturnDT As DataTable = New DataTable()
        Dim sqlConnect As SqlConnection

        Dim Department As Dictionary(Of Integer, List(Of Integer)) = New Dictionary(Of Integer, List(Of Integer))()

        Try
            sqlConnect = New SqlConnection(v_ConnectionString)
            sqlConnect.CreateCommand().CommandText = v_SelectQuery

            sqlConnect.Open()
            Using da As New SqlDataAdapter(v_SelectQuery, sqlConnect)
                da.Fill(v_ReturnDT)
            End Using
            sqlConnect.Close()

            'CHOOSE specific Column
            '=================================================================================================
            Dim dt_View As DataView = New DataView(v_ReturnDT)
            If dt_View.Count > 0 Then
                Dim dt_Temp As DataTable = dt_View.ToTable(False, App.StringDecoder.덥(), App.StringDecoder.댙뎀())
                '=================================================================================================

                For Each foundRow As DataRow In dt_Temp.Rows
                    If Department.ContainsKey(foundRow(0)) Then
                        Department(foundRow(0)).Add(foundRow(1))
                    Else
                        Department.Add(foundRow(0), New List(Of Integer) From {foundRow(1)})
                    End If
                Next

            End If

        Catch ex As SqlException
            Networks.debug_log(App.StringDecoder.댙댚() + ex.ToString())
            sqlConnect.Close()
            ' The same exception is rethrown after logging and closing, so callers must handle
            ' SqlException themselves.
            Throw
        End Try

        Return Department
    End Function

    ''' <summary>
    ''' Returns True for as_ProfID 1 without touching the database. Otherwise 댙댕 and 댙덚 run in that
    ''' order with 뎁 bound to as_ProfID. A SqlException from either returns False, and since no
    ''' transaction is opened here the first may already have run.
    ''' </summary>
    Public Shared Function Delete(ByVal as_ProfID)
        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim sqlConnect As SqlConnection

        If as_ProfID = 1 Then Return True

        sqlConnect = New SqlConnection(v_ConnectionString)
        sqlConnect.Open()

        Try
            Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
            sqlCommand.CommandText = App.StringDecoder.댙댕()
            sqlCommand.Parameters.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_ProfID
            sqlCommand.ExecuteNonQuery() 'Affected row를 반환하지 않거나 DataTable의 형태로 반환할 필요가 없는 경우.
            sqlCommand = sqlConnect.CreateCommand()
            sqlCommand.CommandText = App.StringDecoder.댙덚()
            sqlCommand.Parameters.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_ProfID
            sqlCommand.ExecuteNonQuery()
        Catch ex As SqlException
            Networks.debug_log(App.StringDecoder.덕() + ex.ToString())
            sqlConnect.Close()
            Return False
        End Try
        sqlConnect.Close()
        Return True
    End Function

    ''' <summary>
    ''' Runs two independent steps, both binding 덏 to by_EtaID and 뎁 to as_ProfID. do_DeptID 1 or -1
    ''' runs 댙댬 and 0 runs 댙댯; then don_isInsert 1 or -1 runs 댙댪 and 0 runs 댙덭. Any other value
    ''' skips its step, so do_DeptID = -1 with don_isInsert = 0 runs 댙댬 then 댙덭.
    ''' </summary>
    Public Shared Function SetLinks(ByVal as_ProfID As Integer, by_EtaID As Integer, do_DeptID As Integer, don_isInsert As Integer)

        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim sqlConnect As SqlConnection

        If as_ProfID = 1 Then Return True

        sqlConnect = New SqlConnection(v_ConnectionString)
        ' Opening outside the Try means a connection failure raises an exception instead of
        ' returning False.
        sqlConnect.Open()

        Try
            If do_DeptID = 1 Or do_DeptID = -1 Then
                Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
                sqlCommand.CommandText = App.StringDecoder.댙댬()
                Dim sqlParams As SqlParameterCollection = sqlCommand.Parameters
                sqlParams.Add(App.StringDecoder.덏(), SqlDbType.Int).Value = by_EtaID
                sqlParams.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_ProfID
                sqlCommand.ExecuteNonQuery()
            ElseIf do_DeptID = 0 Then
                Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
                sqlCommand.CommandText = App.StringDecoder.댙댯()
                Dim sqlParams As SqlParameterCollection = sqlCommand.Parameters
                sqlParams.Add(App.StringDecoder.덏(), SqlDbType.Int).Value = by_EtaID
                sqlParams.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_ProfID
                sqlCommand.ExecuteNonQuery()
            End If

            If don_isInsert = 1 Or don_isInsert = -1 Then
                Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
                sqlCommand.CommandText = App.StringDecoder.댙댪()
                Dim sqlParams As SqlParameterCollection = sqlCommand.Parameters
                sqlParams.Add(App.StringDecoder.덏(), SqlDbType.Int).Value = by_EtaID
                sqlParams.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_ProfID
                sqlCommand.ExecuteNonQuery()
            ElseIf don_isInsert = 0 Then
                Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
                sqlCommand.CommandText = App.StringDecoder.댙덭()
                Dim sqlParams As SqlParameterCollection = sqlCommand.Parameters
                sqlParams.Add(App.StringDecoder.덏(), SqlDbType.Int).Value = by_EtaID
                sqlParams.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_ProfID
                sqlCommand.ExecuteNonQuery()
            End If

        Catch ex As SqlException
            ' The connection is closed before returning False, so a handled failure leaves no open
            ' connection.
            Networks.debug_log(App.StringDecoder.덕() + ex.ToString())
            sqlConnect.Close()
            Return False
        End Try
        sqlConnect.Close()

        Return True

    End Function
End Class
End Namespace
