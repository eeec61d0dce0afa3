' Reads and writes the links between users and result items in SQL Server. GetResults lists result
' items, optionally filtered by name, and reshapes them into a three-column read-only table.
' GetUserResults returns one user's linked item ids. DeleteUserResults clears those links and
' SetUserResult writes one link per call, so a caller that copies links runs the read, then the
' delete, then one set for each id. Each method opens its own connection from
' Constant.GetSQL_ConnectionString and closes it on the paths shown.
Imports System.Data.SqlClient

Namespace Dao
Public Class ResultDao
    ''' <summary>
    ''' When tnm is Nothing, no name filter is added. Otherwise the name goes between the filter
    ''' pieces with each single quote doubled, so O'Neil is sent as O''Neil and stays a single SQL
    ''' string literal.
    ''' </summary>
    Public Shared Function GetResults(Optional ByVal tnm As String = Nothing)
        Dim connStr = Constant.GetSQL_ConnectionString()
        Dim commandStr As String = App.StringDecoder.EmptyText()
        Dim returnDt As DataTable = New DataTable
        Dim conn As SqlConnection

        Dim tbName As String = App.StringDecoder.EmptyText()
        If tnm IsNot Nothing Then
            tbName = App.StringDecoder.ResultNameFilterStart() & tnm.Replace("'", "''") & App.StringDecoder.FilterEnd()
        End If

        ' The filter sits between the query's start and end pieces, so an empty filter gives the
        ' unfiltered list.
        commandStr = App.StringDecoder.ResultListQueryStart() & tbName & App.StringDecoder.ResultListQueryEnd()

        Try
            conn = New SqlConnection(connStr)
            conn.CreateCommand.CommandText = commandStr
            conn.Open()

            Using adp As SqlDataAdapter = New SqlDataAdapter(commandStr, conn)
                adp.Fill(returnDt)
            End Using

            conn.Close()

            Dim dv As DataView = New DataView(returnDt)

            Dim tempDt As DataTable = New DataTable()

            ' With no rows, tempDt is returned with no columns at all, not as an empty
            ' three-column table.
            If dv.Count > 0 Then
                ' These three names fix the order read as row(0), row(1) and row(2) below. The
                ' first value must also convert to the Integer column of tempDt.
                Dim dt As DataTable = dv.ToTable(False, App.StringDecoder.ResultQueryColumn1(), App.StringDecoder.ResultQueryColumn2(), App.StringDecoder.ResultQueryColumn3())

                tempDt.Columns.Add(App.StringDecoder.IdColumn(), GetType(Integer))
                tempDt.Columns.Add(App.StringDecoder.NameColumn(), GetType(String))
                tempDt.Columns.Add(App.StringDecoder.ResultColumn3(), GetType(String))

                For Each row As DataRow In dt.Rows
                    tempDt.Rows.Add(row(0), row(1), row(2))
                Next

                ' All three columns are made read-only after the rows are added, so any later
                ' write to a cell throws.
                tempDt.Columns(0).ReadOnly = True
                tempDt.Columns(1).ReadOnly = True
                tempDt.Columns(2).ReadOnly = True

            End If
            Return tempDt
        Catch ex As Exception
            ' On failure the method returns returnDt instead. It may be empty or hold the raw
            ' query columns, so callers can't count on the three-column layout.
            Networks.debug_log(App.StringDecoder.ResultListError() & ex.ToString)
            conn?.Close()
            Return returnDt
        End Try
    End Function

    ''' <summary>
    ''' Returns the item ids linked to the user. The Integer is appended as text, so only digits and
    ''' a minus sign reach the query. An SQL error is logged and then thrown on, so that a failed
    ''' read is not taken for a user with no results. Other exceptions propagate.
    ''' </summary>
    Public Shared Function GetUserResults(rid As Integer)
        Dim commandStr As String = App.StringDecoder.ResultUserQuery() & rid
        Dim connStr = Constant.GetSQL_ConnectionString()
        Dim returnDt As DataTable = New DataTable
        Dim conn As SqlConnection
        Dim returnLst As List(Of Integer) = New List(Of Integer)

        Try
            conn = New SqlConnection(connStr)
            conn.CreateCommand.CommandText = commandStr
            conn.Open()

            Using adp As SqlDataAdapter = New SqlDataAdapter(commandStr, conn)
                adp.Fill(returnDt)
            End Using

            conn.Close()

            Dim dv As DataView = New DataView(returnDt)

            If dv.Count > 0 Then
                Dim dt As DataTable = dv.ToTable(False, App.StringDecoder.ItemIdColumn())

                For Each row As DataRow In dt.Rows
                    returnLst.Add(row(0))
                Next
            End If

        Catch ex As SqlClient.SqlException
            Networks.debug_log(App.StringDecoder.ResultUserError() & ex.ToString)
            conn.Close()
            Throw
        End Try

        Return returnLst
    End Function

    ''' <summary>
    ''' Returns True for user id 1 without querying. conn.Open runs before the Try, so a connection
    ''' failure throws instead of returning False. Only an SqlException from the delete is logged
    ''' and turned into False.
    ''' </summary>
    Public Shared Function DeleteUserResults(rid As Object)
        Dim connStr As String = Constant.GetSQL_ConnectionString()

        If rid = 1 Then
            Return True
        End If

        Dim conn As SqlConnection = New SqlConnection(connStr)
        conn.Open()
        Try
            Dim cmd As SqlCommand = conn.CreateCommand
            cmd.CommandText = App.StringDecoder.ResultDeleteQuery()

            cmd.Parameters.Add(App.StringDecoder.UserIdParameter(), SqlDbType.Int).Value = rid
            cmd.ExecuteNonQuery()
        Catch ex As SqlException
            Networks.debug_log(App.StringDecoder.SaveRightsError() & ex.ToString)
            conn.Close()
            Return False
        End Try

        conn.Close()
        Return True

    End Function

    ''' <summary>
    ''' Status 1 and -1 share one query, and 0 runs the other. Any other status runs nothing and
    ''' still returns True, so SetUserResult(4, 9, 2) only opens and closes a connection and reports
    ''' success. As in DeleteUserResults, a failed Open throws rather than returning False.
    ''' </summary>
    Public Shared Function SetUserResult(rid As Integer, tid As Integer, status As Integer)
        Dim connStr As String = Constant.GetSQL_ConnectionString()

        If rid = 1 Then
            Return True
        End If

        Dim conn As SqlConnection = New SqlConnection(connStr)
        conn.Open()
        Try

            If status = 1 Or status = -1 Then
                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = App.StringDecoder.ResultQueryForStatusOne()

                With cmd.Parameters
                    .Add(App.StringDecoder.ItemIdParameter(), SqlDbType.Int).Value = tid
                    .Add(App.StringDecoder.UserIdParameter(), SqlDbType.Int).Value = rid
                End With

                cmd.ExecuteNonQuery()
            ElseIf status = 0 Then
                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = App.StringDecoder.ResultQueryForStatusZero()

                With cmd.Parameters
                    .Add(App.StringDecoder.ItemIdParameter(), SqlDbType.Int).Value = tid
                    .Add(App.StringDecoder.UserIdParameter(), SqlDbType.Int).Value = rid
                End With

                cmd.ExecuteNonQuery()
            End If

        Catch ex As SqlException
            Networks.debug_log(App.StringDecoder.SaveRightsError() & ex.ToString)
            conn.Close()
            Return False
        End Try

        conn.Close()
        Return True

    End Function
End Class
End Namespace
