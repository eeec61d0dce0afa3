Imports System.Data.SqlClient

Namespace 덫

Public Class M_RecentUsedServerDB
    ''' <summary>
    ''' Fills a DataTable from a decoded query, then copies four named columns by position into a
    ''' new table with fixed column types. That table is returned, and it has no columns at all when
    ''' the query gave no rows. On any exception the error is logged and the table from the fill is
    ''' returned instead, which may be empty.
    ''' </summary>
    Public Shared Function GetRecentServerList()

        Dim 서버접속문구 As String = Constant.GetSQL_ConnectionString()
        Dim sql쿼리문 As String = App.StringDecoder.댙()
        Dim 데이터테이블 As New DataTable

        sql쿼리문 = App.StringDecoder.덵()    ' 최근 데이터베이스 기록 조회 sql문

        Try '데이터를 불러옴
            Using sqlconn As New SqlConnection(서버접속문구)
                Dim sqlcmd = sqlconn.CreateCommand
                sqlcmd.CommandText = sql쿼리문
                sqlconn.Open()

                ' The adapter receives the connection that is already open, so it leaves the
                ' connection open. The connection is closed explicitly and again disposed by
                ' Using.
                Using sqlda As New SqlDataAdapter(sql쿼리문, sqlconn)
                    sqlda.Fill(데이터테이블)
                End Using
                sqlconn.Close()
            End Using

            Dim 별칭뷰 As New DataView(데이터테이블)

            Dim 임시데이터테이블 As New DataTable
            If 별칭뷰.Count > 0 Then
                ' Passing False to ToTable keeps duplicate rows. The order of the four names must
                ' match the order of the Columns.Add calls below, because values are copied by
                ' index.
                Dim 데이터테이블Select = 별칭뷰.ToTable(
                False, {App.StringDecoder.댥(), App.StringDecoder.댸(), App.StringDecoder.댒(), App.StringDecoder.댠()})
                임시데이터테이블.Columns.Add(App.StringDecoder.댺(), GetType(Integer))
                임시데이터테이블.Columns.Add(App.StringDecoder.댱(), GetType(String))
                임시데이터테이블.Columns.Add(App.StringDecoder.댒(), GetType(String))
                임시데이터테이블.Columns.Add(App.StringDecoder.댫(), GetType(String))
                For Each row As DataRow In 데이터테이블Select.Rows
                    임시데이터테이블.Rows.Add(row.Item(0), row.Item(1), row.Item(2), row.Item(3))
                Next
                임시데이터테이블.Columns(0).ReadOnly = True
                임시데이터테이블.Columns(1).ReadOnly = True
                임시데이터테이블.Columns(2).ReadOnly = True
                Return 임시데이터테이블

            End If


            Return 임시데이터테이블

        Catch ex As Exception
            Networks.debug_log(App.StringDecoder.뎈() & ex.ToString)
        End Try

        Return 데이터테이블
    End Function


    ''' <summary>
    ''' The command text is a decoded prefix with the project number appended. For project 7 that is
    ''' the prefix followed by "7". Two columns of the result become key/value pairs. A duplicate
    ''' key makes Dictionary.Add throw, which is not caught here. A SqlException is logged and
    ''' rethrown.
    ''' </summary>
    Public Shared Function GetProjectDatabaseList(프로젝트번호 As Integer)
        Dim dbName As String = App.StringDecoder.덇() & 프로젝트번호
        Dim sqlServerAlterConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim dt_db As New DataTable   ' Query select 결과에 따른 데이터를 보관하는 datatable
        Dim db_list As New Dictionary(Of Integer, Integer)

        Try '데이터를 불러옴
            Using sqlconn_db As New SqlConnection(sqlServerAlterConnectionString)
                Dim sqlconn_db_cmd = sqlconn_db.CreateCommand
                sqlconn_db_cmd.CommandText = dbName
                sqlconn_db.Open()

                Using sqlconn_db_da As New SqlDataAdapter(dbName, sqlconn_db)
                    sqlconn_db_da.Fill(dt_db)
                End Using
                sqlconn_db.Close()
            End Using


            Dim dv_db As New DataView(dt_db)

            If dv_db.Count > 0 Then
                Dim dt_OtherTable = dv_db.ToTable(
            False, App.StringDecoder.댖(), App.StringDecoder.댾())

                ' select 결과로 나온 데이터를 하나씩 지정하는 datarow
                For Each rowRs As DataRow In dt_OtherTable.Rows
                    db_list.Add(rowRs.Item(0), rowRs.Item(1))
                Next

            End If
        Catch ex As SqlException
            Networks.debug_log(App.StringDecoder.댦() & ex.ToString)
            Throw
        End Try

        Return db_list
    End Function

    ''' <summary>
    ''' Number 1 returns True at once without touching the database. Because the parameter is
    ''' Object, the comparison with 1 is late-bound. A SqlException during the parameterized command
    ''' is logged and returns False, while a failure in Open propagates to the caller.
    ''' </summary>
    Public Shared Function DeleteRecentConnection(삭제할번호 As Object)

        Dim sqlServerAlterConnectionString As String = Constant.GetSQL_ConnectionString()

        If 삭제할번호 = 1 Then    ' 번호가 1일 경우 기본 DB이므로 삭제하지 않도록 방어코드 작성
            Return True
        End If

        Dim sqlconn_db As New SqlConnection(sqlServerAlterConnectionString)
        sqlconn_db.Open()
        Try
            Dim sqlconn_cmd = sqlconn_db.CreateCommand
            sqlconn_cmd.CommandText = App.StringDecoder.덷()

            sqlconn_cmd.Parameters.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = 삭제할번호
            sqlconn_cmd.ExecuteNonQuery()


        Catch ex As SqlException
            Networks.debug_log(App.StringDecoder.댭() & ex.ToString)
            sqlconn_db.Close()
            Return False
        End Try
        sqlconn_db.Close()

        Return True
    End Function

    ''' <summary>
    ''' server_port selects the operation. A value of 0 or -1 runs one decoded command with two
    ''' parameters. A value of 1 runs another that also binds trust_status as a Bit. Any other value
    ''' executes nothing but still returns True. project_number is bound under the same parameter
    ''' name that DeleteRecentConnection uses.
    ''' </summary>
    Public Shared Function SaveRecentConnection(project_number As Integer, server_address As Integer, server_port As Integer, trust_status As Boolean)


        Dim sqlServerAlterConnectionString As String = Constant.GetSQL_ConnectionString()

        If project_number = 1 Then
            Return True  ' 디비 번호가 1일 경우 기본 DB이므로 insert_update 하지않도록 방어코드 작성
        End If

        Dim sqlconn_db As New SqlConnection(sqlServerAlterConnectionString) ' 별칭디비를 연결
        sqlconn_db.Open()
        Try
            ' Or evaluates both comparisons, which has no effect here since neither one has side
            ' effects.
            If server_port = 0 Or server_port = -1 Then ' 포트가 0이거나 -1이라면 최초의 insert임. 따라서 insert
                Dim sqlconn_cmd = sqlconn_db.CreateCommand
                sqlconn_cmd.CommandText = App.StringDecoder.던()
                With sqlconn_cmd.Parameters
                    .Add(App.StringDecoder.더(), SqlDbType.Int).Value = server_address
                    .Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = project_number
                End With

                sqlconn_cmd.ExecuteNonQuery()
            ElseIf server_port = 1 Then
                Dim sqlconn_cmd = sqlconn_db.CreateCommand
                sqlconn_cmd.CommandText = App.StringDecoder.덽()

                With sqlconn_cmd.Parameters
                    .Add(App.StringDecoder.더(), SqlDbType.Int).Value = server_address
                    .Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = project_number
                    .Add(App.StringDecoder.댤(), SqlDbType.Bit).Value = trust_status
                End With
                sqlconn_cmd.ExecuteNonQuery()
            End If


        Catch ex As SqlException
            ' The error is logged and the connection closed before returning False, so callers see
            ' failure only through the return value.
            Networks.debug_log(App.StringDecoder.덕() & ex.ToString)
            sqlconn_db.Close()
            Return False
        End Try
        sqlconn_db.Close()

        Return True
    End Function



End Class

End Namespace
