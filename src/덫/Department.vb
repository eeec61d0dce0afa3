' Reads and writes rows in a SQL Server database through static methods, each opening its own
' connection from Constant.GetSQL_ConnectionString and closing it before it returns. Search and
' GetProfIds build query text from App.StringDecoder pieces plus the caller's values, fill a
' DataTable with a SqlDataAdapter and reshape the rows. Delete and SetProf run parameterized
' commands and report the result as a Boolean. Failures are written through Networks.debug_log:
' Search falls back to its raw table, GetProfIds rethrows, and the writers return False.
Imports System.Data.SqlClient

Namespace 덫
Public Class Department
    ''' <summary>
    ''' Returns, typed as Object, a DataTable of ten read-only columns reshaped from the query
    ''' result. Passing -1 for either ID, or Nothing for by_Name, leaves that filter's clause at its
    ''' default piece, so calling Search() with no arguments uses only the fixed parts. When there
    ''' are no rows the table has no columns at all. On any exception the error is logged and the
    ''' raw, possibly partly filled v_ReturnDT is returned instead.
    ''' </summary>
    Public Shared Function Search(Optional as_ID As Integer = -1, Optional by_Name As String = Nothing, Optional do_EtaID As Integer = -1)

        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim v_SelectQuery As String = App.StringDecoder.댙()
        Dim v_ReturnDT As DataTable = New DataTable()

        Dim sqlConnect As SqlConnection
        Dim s_ID As String = App.StringDecoder.댙()
        Dim s_Name As String = App.StringDecoder.댙()
        Dim s_EtaID As String = App.StringDecoder.댙()

        If as_ID <> -1 Then s_ID = App.StringDecoder.댙덣() + as_ID.ToString() + App.StringDecoder.덙()
        ' Doubling each single quote keeps a name such as O'Neil inside its quoted literal as
        ' O''Neil.
        If by_Name IsNot Nothing Then s_Name = App.StringDecoder.댙댝() + by_Name.Replace("'", "''") + App.StringDecoder.댐()
        If do_EtaID <> -1 Then s_EtaID = App.StringDecoder.댙댲() + CStr(do_EtaID)
        v_SelectQuery = App.StringDecoder.댙덆() + s_ID + s_Name + s_EtaID + App.StringDecoder.댙댳()

        Try
            sqlConnect = New SqlConnection(v_ConnectionString)
            sqlConnect.CreateCommand().CommandText = v_SelectQuery

            ' The connection is opened before Fill, and Fill leaves an already open connection
            ' open, which is why the explicit Close follows.
            sqlConnect.Open()
            Using da As New SqlDataAdapter(v_SelectQuery, sqlConnect)
                da.Fill(v_ReturnDT)
            End Using
            sqlConnect.Close()

            'CHOOSE specific Column
            '=================================================================================================
            Dim dv_Temp As DataView = New DataView(v_ReturnDT)
            Dim v_DGridDT As DataTable = New DataTable()
            If dv_Temp.Count > 0 Then
                ' ToTable with distinct False keeps duplicate rows and copies only the ten named
                ' columns in the listed order, so the positional indexes 0 to 9 below follow this
                ' order, not the query's.
                Dim dt_Temp As DataTable = dv_Temp.ToTable(False,
                                                           App.StringDecoder.댙뎄(), App.StringDecoder.댙댌(), App.StringDecoder.댙덊(), App.StringDecoder.댙댍(), App.StringDecoder.댙덤(), App.StringDecoder.댙댋(), App.StringDecoder.댙덬(), App.StringDecoder.댙댼(), App.StringDecoder.댙덾(), App.StringDecoder.댙덻())
                '=================================================================================================

                v_DGridDT.Columns.Add(App.StringDecoder.댺(), GetType(Integer))
                v_DGridDT.Columns.Add(App.StringDecoder.댱(), GetType(String))
                v_DGridDT.Columns.Add(App.StringDecoder.댙뎇(), GetType(String))
                v_DGridDT.Columns.Add(App.StringDecoder.댙덟(), GetType(String))
                v_DGridDT.Columns.Add(App.StringDecoder.댙덞(), GetType(String))
                v_DGridDT.Columns.Add(App.StringDecoder.댙덳(), GetType(String))
                v_DGridDT.Columns.Add(App.StringDecoder.댙델(), GetType(String))
                v_DGridDT.Columns.Add(App.StringDecoder.댙덼(), GetType(String))
                v_DGridDT.Columns.Add(App.StringDecoder.댙덜(), GetType(String))
                v_DGridDT.Columns.Add(App.StringDecoder.댙댻(), GetType(String))

                For Each foundRow As DataRow In dt_Temp.Rows
                    ' Column 2 falls back to the 댙댽 piece when its text is empty, and a DBNull
                    ' counts as empty. Columns 3 to 9 act as conditions: a value that converts to
                    ' True becomes Chr(149), and False becomes the 댙 piece. For example, flags
                    ' True, False give Chr(149) then the 댙 piece.
                    v_DGridDT.Rows.Add(foundRow(0), foundRow(1), If(foundRow(2).ToString().Length = 0, App.StringDecoder.댙댽(), foundRow(2)),
                    If(foundRow(3), Chr(149), App.StringDecoder.댙()), If(foundRow(4), Chr(149), App.StringDecoder.댙()), If(foundRow(5), Chr(149), App.StringDecoder.댙()),
                    If(foundRow(6), Chr(149), App.StringDecoder.댙()), If(foundRow(7), Chr(149), App.StringDecoder.댙()), If(foundRow(8), Chr(149), App.StringDecoder.댙()), If(foundRow(9), Chr(149), App.StringDecoder.댙()))
                Next


                ' The columns are made read-only only after the rows are added, so the Rows.Add
                ' calls above are unaffected while later cell edits raise an exception.
                v_DGridDT.Columns(0).ReadOnly = True 'ID.
                v_DGridDT.Columns(1).ReadOnly = True 'Name.
                v_DGridDT.Columns(2).ReadOnly = True
                v_DGridDT.Columns(3).ReadOnly = True
                v_DGridDT.Columns(4).ReadOnly = True
                v_DGridDT.Columns(5).ReadOnly = True
                v_DGridDT.Columns(6).ReadOnly = True
                v_DGridDT.Columns(7).ReadOnly = True
                v_DGridDT.Columns(8).ReadOnly = True
                v_DGridDT.Columns(9).ReadOnly = True

            End If

            Return v_DGridDT
        Catch e As Exception
            Networks.debug_log(App.StringDecoder.댙덯() + e.ToString())
            sqlConnect?.Close()
        End Try

        ' Reached only after an exception, returning whatever Fill had loaded, possibly nothing.
        Return v_ReturnDT
    End Function

    ''' <summary>
    ''' Returns the values of the selected column as integers, in row order. The list is empty when
    ''' there are no rows. A SqlException is logged and thrown on.
    ''' </summary>
    Public Shared Function GetProfIds(ByVal as_DeptID As Integer)
        Dim v_SelectQuery As String = App.StringDecoder.댙덀() + CStr(as_DeptID)
        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim v_ReturnDT As DataTable = New DataTable()
        Dim sqlConnect As SqlConnection

        Dim Professory As List(Of Integer) = New List(Of Integer)()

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
                ' Only the 덥 column is copied, so index 0 below is that column whatever the query
                ' returned first.
                Dim dt_Temp As DataTable = dt_View.ToTable(False, App.StringDecoder.덥())
                '=================================================================================================

                For Each foundRow As DataRow In dt_Temp.Rows
                    Professory.Add(CInt(foundRow(0)))
                Next
            End If

        Catch ex As SqlException
            ' Only SqlException is handled here; Throw rethrows the same exception with its
            ' original stack trace after the connection is closed.
            Networks.debug_log(App.StringDecoder.댙댘() + ex.ToString())
            sqlConnect.Close()
            Throw
        End Try

        Return Professory

    End Function

    Public Shared Function Delete(ByVal as_DeptID)
        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim sqlConnect As SqlConnection

        If as_DeptID = 1 Then Return True 'DeptID 1은 삭제 안됨.

        sqlConnect = New SqlConnection(v_ConnectionString)
        ' Open sits outside the Try, so a failure to connect reaches the caller as an exception
        ' instead of producing False.
        sqlConnect.Open()

        Try
            Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
            sqlCommand.CommandText = App.StringDecoder.댙덃()
            sqlCommand.Parameters.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_DeptID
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
    ''' For as_DeptID 1 this returns True before any connection is made, whatever the flag.
    ''' Otherwise do_isInsert 1 or -1 runs 댙덌 and 0 runs 댙덂. Any other value runs nothing and still
    ''' returns True, for example do_isInsert = 2.
    ''' </summary>
    Public Shared Function SetProf(ByVal as_DeptID As Integer, by_ProfID As Integer, do_isInsert As Integer)

        Dim v_ConnectionString As String = Constant.GetSQL_ConnectionString()
        Dim sqlConnect As SqlConnection

        If as_DeptID = 1 Then Return True 'DeptID 1은 삭제 안됨.

        sqlConnect = New SqlConnection(v_ConnectionString)
        sqlConnect.Open()

        Try
            If do_isInsert = 1 Or do_isInsert = -1 Then
                Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
                sqlCommand.CommandText = App.StringDecoder.댙덌()
                Dim sqlParams As SqlParameterCollection = sqlCommand.Parameters
                ' Both branches bind 덏 to by_ProfID and 뎁 to as_DeptID, so swapping the arguments
                ' at a call site targets different rows without any error.
                sqlParams.Add(App.StringDecoder.덏(), SqlDbType.Int).Value = by_ProfID
                sqlParams.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_DeptID
                sqlCommand.ExecuteNonQuery()
            ElseIf do_isInsert = 0 Then
                Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
                sqlCommand.CommandText = App.StringDecoder.댙덂()
                Dim sqlParams As SqlParameterCollection = sqlCommand.Parameters
                sqlParams.Add(App.StringDecoder.덏(), SqlDbType.Int).Value = by_ProfID
                sqlParams.Add(App.StringDecoder.뎁(), SqlDbType.Int).Value = as_DeptID
                sqlCommand.ExecuteNonQuery()
            End If
        Catch ex As SqlException
            Networks.debug_log(App.StringDecoder.덕() + ex.ToString())
            sqlConnect.Close()
            Return False
        End Try
        sqlConnect.Close()

        Return True

    End Function
End Class
End Namespace
