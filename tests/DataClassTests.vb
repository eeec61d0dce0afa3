Imports System.IO
Imports System.Linq

''' <summary>
''' The data classes behind the rights tabs and the copy. Every query here fails at the database
''' step, since the connection string is made of hidden strings.
''' </summary>
Public Class DataClassTests
    ''' <summary>
    ''' Counts the non-empty lines in the log that LogText reads. A log of "a\nb\n" gives 2, and a
    ''' missing log file gives an empty string and 0, so tests can compare counts taken before and
    ''' after a call.
    ''' </summary>
    Private Shared Function LogLines() As Integer
        Return LogText().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    ''' <summary>
    ''' Entry id 1 is expected to return early from every delete and set call with True, without
    ''' reaching the database. UpdateMemberPermission is expected to hand back the flag it was
    ''' given, so it is checked with both True and False.
    ''' </summary>
    <Fact>
    Public Sub BuiltInEntryOneIsNeverWritten()
        Prepare()
        Assert.Equal(True, Department.Delete(1))
        Assert.Equal(True, Department.SetProf(1, 5, 1))
        Assert.Equal(True, Eta.Delete(1))
        Assert.Equal(True, Eta.SetLinks(1, 5, 0, 1))
        Assert.Equal(True, Prof.Delete(1))
        Assert.Equal(True, Prof.SetLinks(1, 5, 0, 1))
        Assert.Equal(True, RoomDao.DeleteUserRooms(1))
        Assert.Equal(True, RoomDao.SetUserRoom(1, 5, 0))
        Assert.Equal(True, ResultDao.DeleteUserResults(1))
        Assert.Equal(True, ResultDao.SetUserResult(1, 5, 0))
        Assert.Equal(True, M_RecentUsedServerDB.DeleteRecentConnection(1))
        Assert.Equal(True, M_RecentUsedServerDB.SaveRecentConnection(1, 5, 0, True))
        Assert.Equal(True, Permissions.UpdateMemberPermission(1, 5, True))
        Assert.Equal(False, Permissions.UpdateMemberPermission(1, 5, False))
        ' Any other entry goes to the database, which fails before its Try.
        Assert.Throws(Of ArgumentException)(Function() Department.Delete(2))
    End Sub

    ''' <summary>
    ''' Each of the seven list queries is expected to catch its own database failure, return a table
    ''' with no rows and write exactly one log line.
    ''' </summary>
    <Fact>
    Public Sub FailedListQueryGivesAnEmptyTableAndALogLine()
        Prepare()
        Dim tables As DataTable() = {Department.Search(), Eta.GetAll(), Prof.GetAll(), RoomDao.GetRooms(),
            ResultDao.GetResults(), M_RecentUsedServerDB.GetRecentServerList(), Permissions.GetPermissions()}
        For Each table In tables
            Assert.Equal(0, table.Rows.Count)
        Next
        ' Prepare deleted the log, so seven failed queries must leave seven lines, and the level
        ' list then adds one more.
        Assert.Equal(tables.Length, LogLines())
        ' The level list always starts with its fixed first item.
        Assert.Equal({StringDecoder.PermissionListFirstItem()}, Permissions.GetPermissionsDescriptiveLevels())
        Assert.Equal(tables.Length + 1, LogLines())
    End Sub

    ''' <summary>
    ''' GetCopyOptions needs no database. Its first column must hold seven values in a fixed order,
    ''' and the third is the same value StringDecoder.RoomQueryColumn10 gives.
    ''' </summary>
    <Fact>
    Public Sub CopyOptionsAreTheSevenStepsInOrder()
        Dim options As DataTable = RightsCopier.GetCopyOptions()
        Assert.Equal({StringDecoder.CopyOption1Value(), StringDecoder.CopyOption2Value(), StringDecoder.RoomQueryColumn10(),
                      StringDecoder.CopyOption4Value(), StringDecoder.CopyOption5Value(), StringDecoder.CopyOption6Value(),
                      StringDecoder.CopyOption7Value()}, options.Rows.Cast(Of DataRow)().Select(Function(row) CStr(row(0))))
    End Sub

    ''' <summary>
    ''' Each copy gets source user 2 and target list {3}. Reading the source's rights is expected to
    ''' fail, so every copy returns False and adds at least one log line.
    ''' </summary>
    <Fact>
    Public Sub CopyWhoseReadFailsReturnsFalseAndLogs()
        Prepare()
        Dim targets As New List(Of Integer) From {3}
        ' The seven copies share one signature, a source id and a target list, so one loop can run
        ' them all; the Object each returns is compared with False by value.
        Dim copies As Func(Of Integer, List(Of Integer), Object)() = {
            AddressOf RightsCopier.CopyModuleRights, AddressOf RightsCopier.CopyAccessLevelRights,
            AddressOf RightsCopier.CopyActionLevelRights, AddressOf RightsCopier.CopyGroupRights,
            AddressOf RightsCopier.CopyResultRights, AddressOf RightsCopier.CopyRoomRights,
            AddressOf RightsCopier.CopyReportRights}
        For Each copy In copies
            ' The count is taken again before each copy, so each check does not depend on how many
            ' lines earlier copies wrote.
            Dim before = LogLines()
            Assert.Equal(False, copy(2, targets))
            Assert.True(LogLines() > before)
        Next
    End Sub
End Class
