' Copies a source user's rights of one kind onto target users, with one Copy method per kind.
' GetCopyOptions supplies the value and text pairs for choosing that kind. Module rights are
' overwritten row by row across the full module list. Access levels, action levels, groups,
' results, rooms and reports are first deleted for each target, then re-added from the source's
' data. Because the source is read once before any write, a target equal to the source is
' rewritten from the data read at the start.
Namespace Dao
''' <summary>
''' Copies one user's rights in one category to each user in a list. Every Copy method reads the
''' source once, logs the first exception and returns False, stops with False at the first write
''' that fails, and otherwise returns True. An empty target list writes nothing and returns True.
''' </summary>
Public Class RightsCopier
    ''' <summary>
    ''' Builds seven rows of value and display text. The third row's value is the same string
    ''' RoomDao uses for its tenth room query column, not a CopyOption value.
    ''' </summary>
    Public Shared Function GetCopyOptions()
        Dim optionsDt As DataTable = New DataTable()
        optionsDt.Columns.Add(App.StringDecoder.CopyOptionsColumn1(), GetType(String))
        optionsDt.Columns.Add(App.StringDecoder.CopyOptionsColumn2(), GetType(String))
        optionsDt.Rows.Add(App.StringDecoder.CopyOption1Value(), App.StringDecoder.CopyOption1Text())
        optionsDt.Rows.Add(App.StringDecoder.CopyOption2Value(), App.StringDecoder.CopyOption2Text())
        optionsDt.Rows.Add(App.StringDecoder.RoomQueryColumn10(), App.StringDecoder.CopyOption3Text())
        optionsDt.Rows.Add(App.StringDecoder.CopyOption4Value(), App.StringDecoder.CopyOption4Text())
        optionsDt.Rows.Add(App.StringDecoder.CopyOption5Value(), App.StringDecoder.CopyOption5Text())
        optionsDt.Rows.Add(App.StringDecoder.CopyOption6Value(), App.StringDecoder.CopyOption6Text())
        optionsDt.Rows.Add(App.StringDecoder.CopyOption7Value(), App.StringDecoder.CopyOption7Text())
        Return optionsDt
    End Function

    Public Shared Function CopyModuleRights(sourceId As Integer, targetIds As List(Of Integer))
        Try
            ' Loads every module, not only the source's, so each target gets an explicit True or
            ' False for each module row. For modules 3, 5 and 7 with the source holding only 5,
            ' each target is written 3 False, 5 True and 7 False.
            Dim modulesDt As DataTable = Permissions.GetPermissions(App.StringDecoder.EmptyText(), -1, App.StringDecoder.EmptyText(), -1, 0)
            Dim sourceModules As List(Of Integer) = Permissions.GetPermissionsLevelValues(sourceId)

            For Each targetId As Integer In targetIds
                For Each row As DataRow In modulesDt.Rows
                    If sourceModules.Contains(CInt(row(App.StringDecoder.IdColumn()))) Then
                        If Not Permissions.UpdateMemberPermission(targetId, CInt(row(App.StringDecoder.IdColumn())), True) Then Return False
                    Else
                        If Not Permissions.UpdateMemberPermission(targetId, CInt(row(App.StringDecoder.IdColumn())), False) Then Return False
                    End If
                Next
            Next
        Catch ex As Exception
            Networks.debug_log(App.StringDecoder.CopyRightsError() & ex.Message)
            Return False
        End Try

        Return True
    End Function

    Public Shared Function CopyAccessLevelRights(sourceId As Integer, targetIds As List(Of Integer))
        Try
            Dim levels As Dictionary(Of Integer, List(Of Integer)) = New Dictionary(Of Integer, List(Of Integer))
            levels = Eta.GetDepartments(sourceId)

            For Each targetId As Integer In targetIds
                ' Deleting before re-adding leaves no stale levels on the target. If a later
                ' SetLinks fails, that target keeps only the levels written so far, and the
                ' targets after it are not touched.
                If Not Eta.Delete(targetId) Then Return False

                For Each pair As KeyValuePair(Of Integer, List(Of Integer)) In levels
                    ' Each flag is 0 when the source's list holds the tested value and 1
                    ' otherwise. A list {1} gives 0 and 1, a list {1, 2} gives 0 and 0, and an
                    ' empty list gives 1 and 1.
                    If Not Eta.SetLinks(targetId, pair.Key, If(pair.Value.Contains(1), 0, 1), If(pair.Value.Contains(2), 0, 1)) Then Return False
                Next
            Next
        Catch ex As Exception
            Networks.debug_log(App.StringDecoder.CopyRightsError() & ex.Message)
            Return False
        End Try

        Return True
    End Function

    Public Shared Function CopyActionLevelRights(sourceId As Integer, targetIds As List(Of Integer))
        Try
            Dim levels As Dictionary(Of Integer, List(Of Integer)) = New Dictionary(Of Integer, List(Of Integer))
            levels = Prof.GetDepartments(sourceId)

            For Each targetId As Integer In targetIds
                If Not Prof.Delete(targetId) Then Return False

                For Each pair As KeyValuePair(Of Integer, List(Of Integer)) In levels
                    ' Maps each key's list to two flags the same way as CopyAccessLevelRights, but
                    ' writes them through Prof.
                    If Not Prof.SetLinks(targetId, pair.Key, If(pair.Value.Contains(1), 0, 1), If(pair.Value.Contains(2), 0, 1)) Then Return False
                Next
            Next
        Catch ex As Exception
            Networks.debug_log(App.StringDecoder.CopyRightsError() & ex.Message)
            Return False
        End Try

        Return True
    End Function

    Public Shared Function CopyGroupRights(sourceId As Integer, targetIds As List(Of Integer))
        Try
            Dim groups As List(Of Integer) = New List(Of Integer)
            groups = Department.GetProfIds(sourceId)

            For Each targetId As Integer In targetIds
                If Not Department.Delete(targetId) Then Return False

                For Each groupId As Integer In groups
                    ' Re-adds each group with a fixed third argument of 0, whatever the source
                    ' link carried.
                    If Not Department.SetProf(targetId, groupId, 0) Then Return False
                Next
            Next
        Catch ex As Exception
            Networks.debug_log(App.StringDecoder.CopyRightsError() & ex.Message)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' GetUserResults throws on an SQL error, so a failed read clears no target and the copy returns
    ''' False.
    ''' DeleteUserResults and SetUserResult log SQL errors and return False instead of throwing, and
    ''' the first False ends the copy with False. User id 1 is left unchanged by both calls.
    ''' </summary>
    Public Shared Function CopyResultRights(sourceId As Integer, targetIds As List(Of Integer))
        Try
            Dim results As List(Of Integer) = New List(Of Integer)
            results = ResultDao.GetUserResults(sourceId)

            For Each targetId As Integer In targetIds
                If Not ResultDao.DeleteUserResults(targetId) Then Return False

                For Each resultId As Integer In results
                    ' Status 0 selects the query SetUserResult runs for 0, not the one shared by 1
                    ' and -1.
                    If Not ResultDao.SetUserResult(targetId, resultId, 0) Then Return False
                Next
            Next
        Catch ex As Exception
            Networks.debug_log(App.StringDecoder.CopyRightsError() & ex.Message)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same behaviour as CopyResultRights, using the RoomDao calls. A read error clears no target,
    ''' and user id 1 is left unchanged.
    ''' </summary>
    Public Shared Function CopyRoomRights(sourceId As Integer, targetIds As List(Of Integer))
        Try
            Dim rooms As List(Of Integer) = New List(Of Integer)
            rooms = RoomDao.GetUserRooms(sourceId)

            For Each targetId As Integer In targetIds
                If Not RoomDao.DeleteUserRooms(targetId) Then Return False

                For Each roomId As Integer In rooms
                    ' Mirrors the result copy: status 0 picks the zero-status query of
                    ' SetUserRoom, and a failed DeleteUserRooms stops before any room is written
                    ' for that target.
                    If Not RoomDao.SetUserRoom(targetId, roomId, 0) Then Return False
                Next
            Next
        Catch ex As Exception
            Networks.debug_log(App.StringDecoder.CopyRightsError() & ex.Message)
            Return False
        End Try

        Return True
    End Function

    Public Shared Function CopyReportRights(sourceId As Integer, targetIds As List(Of Integer))
        Try
            Dim reports As Dictionary(Of Integer, Integer) = New Dictionary(Of Integer, Integer)
            reports = M_RecentUsedServerDB.GetProjectDatabaseList(sourceId)

            For Each targetId As Integer In targetIds
                If Not M_RecentUsedServerDB.DeleteRecentConnection(targetId) Then Return False

                For Each pair As KeyValuePair(Of Integer, Integer) In reports
                    ' Saves each source key with a fixed 1 and a flag that is True for any nonzero
                    ' value. An entry 12 to 0 is saved as (target, 12, 1, False), and 12 to 5 as
                    ' (target, 12, 1, True).
                    If Not M_RecentUsedServerDB.SaveRecentConnection(targetId, pair.Key, 1, pair.Value <> 0) Then Return False
                Next
            Next
        Catch ex As Exception
            Networks.debug_log(App.StringDecoder.CopyRightsError() & ex.Message)
            Return False
        End Try

        Return True
    End Function
End Class
End Namespace
