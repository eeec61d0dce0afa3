Imports System.Data.SqlClient
Imports App

Namespace DataBase
''' <summary>
''' Every member is Shared and opens its own connection from the shared connection string. The
''' functions are declared As Object, so callers must cast the result to the DataTable or List they
''' expect.
''' </summary>
Public Class Permissions

#Region "Get Permissions"
    ''' <summary>
    ''' Returns the Permission Levels in the database as a table, with each permission flag shown as a mark
    ''' </summary>
    ''' <param name="textContains">Text to search the permission levels for. Defaults to an empty string.</param>
    ''' <param name="takeTop">Maximum number of results to take. Defaults to -1.</param>
    ''' <param name="orderBy">Name of column to order results by. Defaults to the empty string.</param>
    ''' <param name="orderLevel">1 or 2 to include the level clause in the query. Defaults to -1.</param>
    ''' <param name="modifyLevel">Value used in the level clause. Defaults to 0.</param>
    ''' <returns>DataTable of the permission levels</returns>
    Public Shared Function GetPermissions(Optional textContains As String = "", Optional takeTop As Integer = -1, Optional orderBy As String = "", Optional orderLevel As Integer = -1, Optional modifyLevel As Integer = 0) As Object

        ' Setup connection & query objects
        Dim connectString As String = Constant.GetSQL_ConnectionString()
        Dim commandString As String = StringDecoder.EmptyString()
        Dim dtMembers As New DataTable

        ' Setup query arguments
        Dim paramClauseWhere As String = StringDecoder.EmptyString()
        Dim paramClauseTop As String = StringDecoder.EmptyString()
        Dim paramClauseOrder As String = StringDecoder.EmptyString()
        Dim paramClauseLevel As String = StringDecoder.EmptyString()

        ' If search criteria is present, modify the selection clause
        If (textContains.Length > 0) Then
            ' Single quotes are doubled so a quote in the search text does not end the quoted
            ' literal early.
            paramClauseWhere = StringDecoder.WhereClauseStart() & textContains.Replace("'", "''") & StringDecoder.WhereClauseEnd()
        End If

        ' Only accept a plain column name for the order clause
        If (orderBy IsNot Nothing) AndAlso (orderBy.Length > 0) AndAlso orderBy.All(Function(c) Char.IsLetterOrDigit(c) OrElse "_ [].,".IndexOf(c) >= 0) Then
            ' The check above accepts only letters, digits, underscore, space, brackets, dot and
            ' comma. This allows a comma-separated list of column names, and any other order text
            ' is dropped without error.
            paramClauseOrder = StringDecoder.OrderClauseStart() & orderBy & StringDecoder.OrderClauseEnd()
        End If

        ' Add the level clause for the given order level
        If (orderLevel = 1) Then
            ' An orderLevel other than 1 or 2 adds no level clause, and modifyLevel is then
            ' ignored.
            paramClauseLevel = StringDecoder.LevelAscendingStart() & CStr(modifyLevel) & StringDecoder.LevelClauseEnd()
        ElseIf (orderLevel = 2) Then
            paramClauseLevel = StringDecoder.LevelDescendingStart() & CStr(modifyLevel) & StringDecoder.LevelClauseEnd()
        End If

        ' Limit the number of results if specified
        If (takeTop <> -1) Then
            ' Any value other than -1, including 0 or another negative number, adds the top
            ' clause.
            paramClauseTop = StringDecoder.TopClauseStart() & takeTop.ToString() & StringDecoder.TopClauseEnd()
        End If

        ' Append all the strings together
        commandString = StringDecoder.PermissionQueryStart() & paramClauseLevel & paramClauseOrder & paramClauseTop & paramClauseWhere & StringDecoder.PermissionQueryEnd()

        Try
            Using conn As New SqlConnection(connectString)
                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = commandString
                conn.Open()

                ' Execute the query and fill the table with the members
                Using ad As New SqlDataAdapter(commandString, conn)
                    ad.Fill(dtMembers)
                End Using
                conn.Close()
            End Using

            ' Get data view from filtering
            Dim dvMembers As New DataView(dtMembers)
            Dim dtFilteredMembers As New DataTable

            ' Check if any results were found and proceed
            If (dvMembers.Count > 0) Then

                ' Columns are copied in this order so that item indexes 0 to 10 below line up with
                ' the headers added next. Passing False keeps duplicate rows.
                Dim dv_ As DataTable = dvMembers.ToTable(False, StringDecoder.PermissionIdColumn(), StringDecoder.ShortLevelColumn(), StringDecoder.LongLevelColumn(), StringDecoder.HighestPermissionColumn(), StringDecoder.PermissionFlagColumn1(), StringDecoder.PermissionFlagColumn2(), StringDecoder.PermissionFlagColumn3(), StringDecoder.PermissionFlagColumn4(), StringDecoder.PermissionFlagColumn5(), StringDecoder.PermissionFlagColumn6(), StringDecoder.PermissionFlagColumn7())

                ' Add proper columns to the filtered member table
                dtFilteredMembers.Columns.Add(StringDecoder.PermissionIdHeader(), GetType(Integer))
                dtFilteredMembers.Columns.Add(StringDecoder.ShortLevelHeader(), GetType(String))
                dtFilteredMembers.Columns.Add(StringDecoder.LongLevelHeader(), GetType(Integer))
                dtFilteredMembers.Columns.Add(StringDecoder.HighestPermissionHeader(), GetType(String))

                ' Add the permission flag columns
                dtFilteredMembers.Columns.Add(StringDecoder.PermissionFlagHeader1(), GetType(String))
                dtFilteredMembers.Columns.Add(StringDecoder.PermissionFlagHeader2(), GetType(String))
                dtFilteredMembers.Columns.Add(StringDecoder.PermissionFlagHeader3(), GetType(String))
                dtFilteredMembers.Columns.Add(StringDecoder.PermissionFlagHeader4(), GetType(String))
                dtFilteredMembers.Columns.Add(StringDecoder.PermissionFlagHeader5(), GetType(String))
                dtFilteredMembers.Columns.Add(StringDecoder.PermissionFlagHeader6(), GetType(String))
                dtFilteredMembers.Columns.Add(StringDecoder.PermissionFlagHeader7(), GetType(String))

                ' Handle all rows in the data view and add them to the table, marking each granted permission
                For Each drCurrRow As DataRow In dv_.Rows
                    ' The flag items are read by position 4 to 10, so they rely on the column
                    ' order fixed in the ToTable call. A granted flag becomes the Chr(149) mark
                    ' and any other value becomes an empty string. A DBNull flag fails the CBool
                    ' conversion, which sends the method to the Catch block.
                    dtFilteredMembers.Rows.Add(drCurrRow.Item(0), drCurrRow.Item(1), drCurrRow.Item(2), drCurrRow.Item(3), If(CBool(drCurrRow.Item(4)), CStr(Chr(149)), StringDecoder.EmptyString()), If(CBool(drCurrRow.Item(5)), CStr(Chr(149)), StringDecoder.EmptyString()), If(CBool(drCurrRow.Item(6)), CStr(Chr(149)), StringDecoder.EmptyString()), If(CBool(drCurrRow.Item(7)), CStr(Chr(149)), StringDecoder.EmptyString()), If(CBool(drCurrRow.Item(8)), CStr(Chr(149)), StringDecoder.EmptyString()), If(CBool(drCurrRow.Item(9)), CStr(Chr(149)), StringDecoder.EmptyString()), If(CBool(drCurrRow.Item(10)), CStr(Chr(149)), StringDecoder.EmptyString()))
                Next

                ' Set the first four columns to be read-only
                dtFilteredMembers.Columns(0).ReadOnly = True
                ' Only the four descriptive columns are locked, which leaves the seven flag
                ' columns editable in a bound grid.
                dtFilteredMembers.Columns(1).ReadOnly = True
                dtFilteredMembers.Columns(2).ReadOnly = True
                dtFilteredMembers.Columns(3).ReadOnly = True
            End If

            ' When the query returns no rows, this table has no columns at all.
            Return dtFilteredMembers
        Catch ex As Exception
            Networks.debug_log(StringDecoder.GetPermissionsError() & ex.ToString)
            ' On failure the caller gets the raw query table, possibly partly filled, with the
            ' database column names rather than the headers and marks of the normal result.
            Return dtMembers
        End Try
    End Function
#End Region

#Region "Get Permissions Descriptive Levels from Database"
    ''' <summary>
    ''' Returns a list of strings of the descriptive names of all Permission Levels in the SQL Database
    ''' </summary>
    ''' <returns>List of strings</returns>
    Public Shared Function GetPermissionsDescriptiveLevels() As Object

        ' Setup connection & query objects
        Dim connectString As String = Constant.GetSQL_ConnectionString()
        Dim commandString As String = StringDecoder.EmptyString()
        Dim dtMembers As New DataTable
        Dim fullList As New List(Of String)
        ' This first item is always present, even if the query fails. Each level name therefore
        ' sits one index later in the list than its row in the query result.
        fullList.Add(StringDecoder.PermissionListFirstItem())

        ' Setup query
        commandString = StringDecoder.DescriptiveLevelsQuery()

        Try
            ' Setup connection & command
            Using conn As New SqlConnection(connectString)
                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = commandString
                conn.Open()

                ' Execute the query and fill the table with the members
                Using ad As New SqlDataAdapter(commandString, conn)
                    ad.Fill(dtMembers)
                End Using
                conn.Close()
            End Using

            ' Get data view from filtering
            Dim dvMembers As New DataView(dtMembers)

            ' Check if any results were found and proceed
            If (dvMembers.Count > 0) Then
                ' Get permission level str
                Dim dtPermissionStr = dvMembers.ToTable(False, StringDecoder.ShortLevelColumn())

                ' Transfer level string to list of strings
                For Each drCurrRow As DataRow In dtPermissionStr.Rows
                    fullList.Add(CStr(drCurrRow(0)))
                Next
            End If

        Catch ex As Exception
            Networks.debug_log(StringDecoder.GetDescriptiveLevelsError() & ex.ToString)
        End Try

        Return fullList

    End Function
#End Region

#Region "Get Permissions Level Values from Database"
    ''' <summary>
    ''' Returns a list of ints of the first column containing the level IDs of the matching Permission Levels in the SQL Database
    ''' </summary>
    ''' <param name="permissionValue">Value appended to the query</param>
    ''' <returns>List of integers</returns>
    Public Shared Function GetPermissionsLevelValues(permissionValue As Int32) As Object

        ' Setup connection & query objects
        Dim commandString As String = StringDecoder.LevelValuesQuery() & CStr(permissionValue)
        Dim connectString As String = Constant.GetSQL_ConnectionString()
        Dim dtMembers As New DataTable

        ' List to contain permission levels
        Dim fullList As New List(Of Integer)

        ' Only SqlException is caught here. A failed CInt conversion, for example on a DBNull
        ' value, reaches the caller instead of an empty list.
        Try
            ' Setup connection & command
            Using conn As New SqlConnection(connectString)
                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = commandString
                conn.Open()

                ' Execute the query and fill the table with the members
                Using ad As New SqlDataAdapter(commandString, conn)
                    ad.Fill(dtMembers)
                End Using
                conn.Close()
            End Using

            ' Get data view from filtering
            Dim dvMembers As New DataView(dtMembers)
            ' Check if any results were found and proceed
            If (dvMembers.Count > 0) Then
                ' Get permission level values
                Dim dtPermissionStr = dvMembers.ToTable(False, StringDecoder.LevelValueColumn())

                ' Transfer level values to list of integers
                For Each drCurrRow As DataRow In dtPermissionStr.Rows
                    fullList.Add(CInt(drCurrRow(0)))
                Next
            End If

        Catch ex As SqlException
            Networks.debug_log(StringDecoder.GetLevelValuesError() & ex.ToString)
            Throw
        End Try

        ' The list is empty when no rows match. A SQL error is logged and thrown on.
        Return fullList

    End Function
#End Region

#Region "Update Member Permissions in Database"
    ''' <summary>
    ''' Attempts to update the member's permissions in the SQL Database
    ''' </summary>
    ''' <param name="permissionLevel">Permission level ID</param>
    ''' <param name="dbMemberID">Database ID of the member</param>
    ''' <param name="canProcess">Selects which update statement is executed</param>
    ''' <returns>Boolean resulting from successful connection execution</returns>
    ''' <remarks>This may NOT be used to edit the highest permission ID (1)</remarks>
    Public Shared Function UpdateMemberPermission(permissionLevel As Integer, dbMemberID As Integer, canProcess As Boolean) As Object

        ' Setup connection
        Dim connectString As String = Constant.GetSQL_ConnectionString()

        ' Level 1 is never written. When canProcess is True the method reports success without
        ' touching the database, otherwise it reports failure.
        If permissionLevel = 1 And canProcess Then
            Return True
        ElseIf permissionLevel = 1 And Not canProcess Then
            Return False
        Else
            Dim conn As New SqlConnection(connectString)
            ' Opening happens outside the Try, so a failed open throws to the caller instead of
            ' returning False.
            conn.Open()

            Try
                If canProcess Then
                    ' Setup command & parameter collection
                    Dim cmd As SqlCommand = conn.CreateCommand
                    ' The parameter names added below must match the placeholders in this command
                    ' text.
                    cmd.CommandText = StringDecoder.UpdatePermissionCommand()
                    Dim params As SqlParameterCollection = cmd.Parameters

                    ' WHERE member ID
                    params.Add(StringDecoder.MemberIdParameter(), SqlDbType.Int).Value = dbMemberID
                    ' SET Permission
                    params.Add(StringDecoder.PermissionLevelParameter(), SqlDbType.Int).Value = permissionLevel

                    ' Execute
                    cmd.ExecuteNonQuery()
                ElseIf Not canProcess Then
                    ' Setup command & parameter collection
                    Dim cmd As SqlCommand = conn.CreateCommand
                    ' The alternate command binds the same two parameters, so its text must use
                    ' the same parameter names.
                    cmd.CommandText = StringDecoder.UpdatePermissionAlternateCommand()
                    Dim params As SqlParameterCollection = cmd.Parameters

                    ' WHERE member ID
                    params.Add(StringDecoder.MemberIdParameter(), SqlDbType.Int).Value = dbMemberID
                    ' SET Permission
                    params.Add(StringDecoder.PermissionLevelParameter(), SqlDbType.Int).Value = permissionLevel

                    ' Execute
                    cmd.ExecuteNonQuery()
                End If

                ' Close connection
                conn.Close()

            Catch ex As SqlException
                Networks.debug_log(StringDecoder.UpdatePermissionError() & ex.ToString)
                conn.Close()
                Return False
            End Try

            conn.Close()
            ' True is returned after either command without checking the affected row count. A
            ' member ID that matches no row still yields True.
            Return True
        End If

    End Function
#End Region

End Class
End Namespace
