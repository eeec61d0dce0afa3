' Reads and writes room records and the links between users and rooms in SQL Server. GetRooms
' builds a list query from optional id and name filters. It reshapes each row into ten read-only
' display columns, turning eight true or false columns into a marker character or empty text.
' GetUserRooms, DeleteUserRooms and SetUserRoom read, clear and write one user's room links, and a
' room copy calls them in that order. Each method opens and closes its own connection.
Imports System.Data.SqlClient

Namespace Dao
Public Class RoomDao
    ''' <summary>
    ''' tid -1 and cname Nothing each mean no filter. When both are given, the id condition is
    ''' appended first and the name condition after it.
    ''' </summary>
    Public Shared Function GetRooms(Optional ByVal tid As Integer = -1, Optional ByVal cname As String = Nothing)
        Dim connStr = Constant.GetSQL_ConnectionString()
        Dim commandStr As String = App.StringDecoder.EmptyText()
        Dim returnDt As DataTable = New DataTable
        Dim conn As SqlConnection

        Dim tIdCond As String = App.StringDecoder.EmptyText()
        Dim cNameCond As String = App.StringDecoder.EmptyText()

        If tid <> -1 Then
            ' tid is an Integer turned into text, so only digits and a minus sign reach the query.
            tIdCond = App.StringDecoder.RoomIdFilterStart() & tid.ToString & App.StringDecoder.RoomIdFilterEnd()
        End If

        If cname IsNot Nothing Then
            ' Single quotes are doubled so the name stays a single SQL string literal; O'Neil is
            ' sent as O''Neil.
            cNameCond = App.StringDecoder.RoomNameFilterStart() & cname.Replace("'", "''") & App.StringDecoder.FilterEnd()
        End If

        commandStr = App.StringDecoder.RoomListQueryStart() & tIdCond & cNameCond & App.StringDecoder.RoomListQueryEnd()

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

            ' With no rows, tempDt is returned with no columns rather than as an empty ten-column
            ' table.
            If dv.Count > 0 Then
                ' The order of these ten names fixes the positions row(0) to row(9) read below.
                Dim dt As DataTable = dv.ToTable(False,
                    App.StringDecoder.RoomQueryColumn1(),
                    App.StringDecoder.RoomQueryColumn2(),
                    App.StringDecoder.RoomQueryColumn3(),
                    App.StringDecoder.RoomQueryColumn4(),
                    App.StringDecoder.RoomQueryColumn5(),
                    App.StringDecoder.RoomQueryColumn6(),
                    App.StringDecoder.RoomQueryColumn7(),
                    App.StringDecoder.RoomQueryColumn8(),
                    App.StringDecoder.RoomQueryColumn9(),
                    App.StringDecoder.RoomQueryColumn10())

                tempDt.Columns.Add(App.StringDecoder.IdColumn(), GetType(Integer))
                tempDt.Columns.Add(App.StringDecoder.NameColumn(), GetType(String))
                tempDt.Columns.Add(App.StringDecoder.RoomColumn3(), GetType(String))
                tempDt.Columns.Add(App.StringDecoder.RoomColumn4(), GetType(String))
                tempDt.Columns.Add(App.StringDecoder.RoomColumn5(), GetType(String))
                tempDt.Columns.Add(App.StringDecoder.RoomColumn6(), GetType(String))
                tempDt.Columns.Add(App.StringDecoder.RoomColumn7(), GetType(String))
                tempDt.Columns.Add(App.StringDecoder.RoomColumn8(), GetType(String))
                tempDt.Columns.Add(App.StringDecoder.RoomColumn9(), GetType(String))
                tempDt.Columns.Add(App.StringDecoder.RoomColumn10(), GetType(String))

                For Each row As DataRow In dt.Rows
                    ' Columns 2 to 9 go through CBool and become the one-character string Chr(149)
                    ' when true or empty text when false. A row 7, "Hall", True, False, ...
                    ' becomes 7, "Hall", marker, "", and so on. A DBNull in any of them makes
                    ' CBool throw, so the Catch returns the raw table.
                    tempDt.Rows.Add(
                        row(0),
                        row(1),
                        If(CBool(row(2)), CStr(Chr(149)), App.StringDecoder.EmptyText()),
                        If(CBool(row(3)), CStr(Chr(149)), App.StringDecoder.EmptyText()),
                        If(CBool(row(4)), CStr(Chr(149)), App.StringDecoder.EmptyText()),
                        If(CBool(row(5)), CStr(Chr(149)), App.StringDecoder.EmptyText()),
                        If(CBool(row(6)), CStr(Chr(149)), App.StringDecoder.EmptyText()),
                        If(CBool(row(7)), CStr(Chr(149)), App.StringDecoder.EmptyText()),
                        If(CBool(row(8)), CStr(Chr(149)), App.StringDecoder.EmptyText()),
                        If(CBool(row(9)), CStr(Chr(149)), App.StringDecoder.EmptyText())
                    )
                Next

                ' Every column is made read-only after filling, so later writes to any cell throw.
                tempDt.Columns(0).ReadOnly = True
                tempDt.Columns(1).ReadOnly = True
                tempDt.Columns(2).ReadOnly = True
                tempDt.Columns(3).ReadOnly = True
                tempDt.Columns(4).ReadOnly = True
                tempDt.Columns(5).ReadOnly = True
                tempDt.Columns(6).ReadOnly = True
                tempDt.Columns(7).ReadOnly = True
                tempDt.Columns(8).ReadOnly = True
                tempDt.Columns(9).ReadOnly = True
            End If

            Return tempDt

        Catch ex As Exception
            ' On failure the method returns returnDt. It may be empty or hold the query columns
            ' with their raw true or false values instead of the markers.
            Networks.debug_log(App.StringDecoder.RoomListError() & ex.ToString)
            conn?.Close()
            Return returnDt
        End Try
    End Function

    ''' <summary>
    ''' Returns the room ids linked to the user. An SQL error is logged and then thrown on, so that
    ''' a failed read is not taken for a user with no rooms. Other exceptions propagate.
    ''' </summary>
    Public Shared Function GetUserRooms(rid As Integer)
        ' rid is an Integer appended as text, so only digits and a minus sign reach the query.
        Dim commandStr As String = App.StringDecoder.RoomUserQuery() & rid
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
                ' Keeps only the item id column. Each value goes into the Integer list through
                ' implicit conversion.
                Dim dt As DataTable = dv.ToTable(False, App.StringDecoder.ItemIdColumn())

                For Each row As DataRow In dt.Rows
                    returnLst.Add(row(0))
                Next
            End If
        Catch ex As SqlClient.SqlException
            Networks.debug_log(App.StringDecoder.RoomUserError() & ex.ToString)
            conn.Close()
            Throw
        End Try

        Return returnLst
    End Function

    ''' <summary>
    ''' Returns True for user id 1 without any query. rid is compared with 1 as an Object and bound
    ''' as an Int parameter. Open sits before the Try, so a connection failure throws instead of
    ''' giving False.
    ''' </summary>
    Public Shared Function DeleteUserRooms(rid As Object)
        Dim connStr As String = Constant.GetSQL_ConnectionString()

        If rid = 1 Then
            Return True
        End If

        Dim conn As SqlConnection = New SqlConnection(connStr)
        conn.Open()
        Try
            Dim cmd As SqlCommand = conn.CreateCommand
            cmd.CommandText = App.StringDecoder.RoomDeleteQuery()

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
    ''' Status 1 and -1 share one query and 0 uses the other. Any other status runs nothing and
    ''' still returns True, so SetUserRoom(4, 9, 2) reports success after only opening and closing a
    ''' connection. Both branches bind the item id and the user id the same way.
    ''' </summary>
    Public Shared Function SetUserRoom(rid As Integer, tid As Integer, status As Integer)
        Dim connStr As String = Constant.GetSQL_ConnectionString()

        If rid = 1 Then
            Return True
        End If

        Dim conn As SqlConnection = New SqlConnection(connStr)
        conn.Open()
        Try

            If status = 1 Or status = -1 Then
                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = App.StringDecoder.RoomQueryForStatusOne()

                With cmd.Parameters
                    .Add(App.StringDecoder.ItemIdParameter(), SqlDbType.Int).Value = tid
                    .Add(App.StringDecoder.UserIdParameter(), SqlDbType.Int).Value = rid
                End With

                cmd.ExecuteNonQuery()
            ElseIf status = 0 Then
                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = App.StringDecoder.RoomQueryForStatusZero()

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
