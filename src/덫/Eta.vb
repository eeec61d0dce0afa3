' Reads tables through a SqlDataAdapter and writes through parameterized SqlCommand calls, each
' call opening and closing its own connection from Constant.GetSQL_ConnectionString. The readers
' reshape their results: GetAll into a read-only three-column DataTable, GetDepartments into a
' dictionary of integer lists. The writers return True or False and log SqlException through
' Networks.debug_log. They skip the database for ID 1 while still returning True.
Imports System.Data.SqlClient

Namespace 덫
Public Class Eta


    ''' <summary>
    ''' Returns a table of one Integer and two String columns, copied row by row from the projected
    ''' result and all read-only. No rows gives a table without columns. Any exception is logged and
    ''' the raw v_ReturnDT is returned instead.
    ''' </summary>
    Public Shared Function GetAll()

        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim v_SelectQuery As String = App.StringDecoder.댙()
        Dim v_ReturnDT As DataTable = New DataTable()

        v_SelectQuery = App.StringDecoder.댙덡() '2017. 01. 08. 추가. 2017. 02. 25. 수정.

        Try
            ' Using disposes the connection even when Fill throws, so the Catch below does not
            ' need to close it.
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
                ' The projection keeps duplicate rows and fixes the order of the three columns,
                ' which the positional copy of foundRow(0) to foundRow(2) below depends on.
                Dim dt_Temp As DataTable = dv_Temp.ToTable(False, App.StringDecoder.댙덱(), App.StringDecoder.댙덖(), App.StringDecoder.댙덁()) '2017. 01. 08. 추가. 2017. 02. 25. 수정.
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
            Networks.debug_log(App.StringDecoder.댙댢() + e.ToString())
        End Try

        Return v_ReturnDT
    End Function

    Public Shared Function GetDepartments(ByVal as_EtaID As Integer)
        ' as_EtaID is spliced into the text twice, after each of the first two pieces, so 3 yields
        ' piece, 3, piece, 3.
        Dim v_SelectQuery As String = App.StringDecoder.댙댓() + CStr(as_EtaID) + App.StringDecoder.댙댧() + CStr(as_EtaID)

        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim v_ReturnDT As DataTable = New DataTable()
        Dim sqlConnect As SqlConnection

        ' Maps each value of the first selected column to every matching second column value,
        ' duplicates included. For example, rows (2,4), (2,4) and (6,1) give {2: [4, 4], 6: [1]}.
        ' The map is empty when there are no rows. A SqlException is logged and thrown on.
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
                ' Column 덥 becomes the dictionary key and 댙뎀 the listed value, read below by
                ' position 0 and 1.
                Dim dt_Temp As DataTable = dt_View.ToTable(False, App.StringDecoder.덥(), App.StringDecoder.댙뎀())
                '=================================================================================================

                For Each foundRow As DataRow In dt_Temp.Rows
                    ' foundRow(0) is an Object and the dictionary is keyed by Integer, so each
                    ' lookup converts it; the key column must hold values convertible to Integer.
                    If Department.ContainsKey(foundRow(0)) Then
                        Department(foundRow(0)).Add(foundRow(1))
                    Else
                        Department.Add(foundRow(0), New List(Of Integer) From {foundRow(1)})
                    End If
                Next

            End If

        Catch ex As SqlException
            Networks.debug_log(App.StringDecoder.댙댡() + ex.ToString())
            sqlConnect.Close()
            Throw
        End Try

        Return Department
    End Function

    ''' <summary>
    ''' For as_EtaID 1 this returns True without touching the database. Otherwise it runs two
    ''' commands in order on one connection, both binding 뎁 to as_EtaID. No transaction is opened
    ''' here, so if the second command throws a SqlException the first has already run and the
    ''' method returns False. Open sits outside the Try, so a connection failure propagates as an
    ''' exception.
    ''' </summary>
    Public Shared Function Delete(ByVal as_EtaID)
        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim sqlConnect As SqlConnection

        If as_EtaID = 1 Then Return True 'EtaID 1은 삭제 안됨.

        sqlConnect = New SqlConnection(v_ConnectionString)
        sqlConnect.Open()

        Try
            Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
            sqlCommand.CommandText = App.StringDecoder.댙덴()
            sqlCommand.Parameters.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_EtaID
            sqlCommand.ExecuteNonQuery() 'Affected row를 반환하지 않거나 DataTable의 형태로 반환할 필요가 없는 경우.

            sqlCommand = sqlConnect.CreateCommand()
            sqlCommand.CommandText = App.StringDecoder.댙덦()
            sqlCommand.Parameters.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_EtaID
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
    ''' Runs up to two independent steps, both binding 덏 to by_DeptID and 뎁 to as_EtaID. do_ProfID
    ''' picks the first: 1 or -1 runs 댙덹, and 0 runs 댙댩. don_isInsert picks the second in the same
    ''' way, between 댙덋 and 댙댿. Any other value skips that step, so do_ProfID = 0 with don_isInsert
    ''' = 5 runs only 댙댩 and returns True.
    ''' </summary>
    Public Shared Function SetLinks(ByVal as_EtaID As Integer, by_DeptID As Integer, do_ProfID As Integer, don_isInsert As Integer)

        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim sqlConnect As SqlConnection

        ' This guard returns True before any connection is made, for every combination of the two
        ' flags.
        If as_EtaID = 1 Then Return True 'EtaID 1은 삭제 안됨.

        sqlConnect = New SqlConnection(v_ConnectionString)
        sqlConnect.Open()

        Try
            If do_ProfID = 1 Or do_ProfID = -1 Then
                Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
                sqlCommand.CommandText = App.StringDecoder.댙덹()
                Dim sqlParams As SqlParameterCollection = sqlCommand.Parameters
                sqlParams.Add(App.StringDecoder.덏(), SqlDbType.Int).Value = by_DeptID
                sqlParams.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_EtaID
                sqlCommand.ExecuteNonQuery()
            ElseIf do_ProfID = 0 Then
                Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
                sqlCommand.CommandText = App.StringDecoder.댙댩()
                Dim sqlParams As SqlParameterCollection = sqlCommand.Parameters
                sqlParams.Add(App.StringDecoder.덏(), SqlDbType.Int).Value = by_DeptID
                sqlParams.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_EtaID
                sqlCommand.ExecuteNonQuery()
            End If

            If don_isInsert = 1 Or don_isInsert = -1 Then
                Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
                sqlCommand.CommandText = App.StringDecoder.댙덋()
                Dim sqlParams As SqlParameterCollection = sqlCommand.Parameters
                sqlParams.Add(App.StringDecoder.덏(), SqlDbType.Int).Value = by_DeptID
                sqlParams.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_EtaID
                sqlCommand.ExecuteNonQuery()
            ElseIf don_isInsert = 0 Then
                Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
                sqlCommand.CommandText = App.StringDecoder.댙댿()
                Dim sqlParams As SqlParameterCollection = sqlCommand.Parameters
                sqlParams.Add(App.StringDecoder.덏(), SqlDbType.Int).Value = by_DeptID
                sqlParams.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_EtaID
                sqlCommand.ExecuteNonQuery()
            End If

        Catch ex As SqlException
            ' A failure in the second step returns False even though the first step's command has
            ' already executed.
            Networks.debug_log(App.StringDecoder.덕() + ex.ToString())
            sqlConnect.Close()
            Return False
        End Try
        sqlConnect.Close()

        Return True
    End Function
End Class
End Namespace
