Imports DORSARA
Imports RadioCache3

''' <summary>data.vb's two classes, through the OleDb and SqlClient stand-ins, on the shipped schema.</summary>
<Collection("AppState")>
Public Class DataAccessTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own AppDb. The checks read
    ''' the database through wApp.Db rather than through the data-access classes, so a result does
    ''' not rest on the code under test. Each test expects equip to start empty.
    ''' </summary>
    Private ReadOnly wApp As New AppDb

    ''' <summary>
    ''' The equipment number is concatenated into the SQL as it is, so callers pass only values
    ''' without a quote. Every row goes to incident 7.
    ''' </summary>
    Private Function InsertEquip(ByVal aNbr As String) As String
        Return "INSERT INTO equip (incidentId, equipNbr) VALUES (7, '" & aNbr & "')"
    End Function

    <Fact>
    Public Sub QueriesFillDataSets()
        Dim wDb As New PageDataAccess
        Dim wRows As Integer
        ' The affected-row count comes back through the ByRef argument: 1 for a single-row insert.
        wDb.ExecuteNonQuery(InsertEquip("E-1"), wRows)
        Assert.Equal(1, wRows)
        Assert.Equal("E-1", wDb.FillDataSet("SELECT equipNbr FROM equip").Tables("tblData").Rows(0)(0))
        Dim wTwo As DataSet = wDb.FillDataSetFromQueries({"SELECT * FROM equip", "SELECT * FROM dbo.Radio_Type"})
        ' FillDataSetFromQueries names its tables by position, tblData0 and tblData1, while
        ' FillDataSet above names its one table tblData.
        Assert.Equal({"tblData0", "tblData1"}, wTwo.Tables.Cast(Of DataTable)().Select(Function(t) t.TableName).ToArray())
        Assert.Equal(4, wTwo.Tables(1).Rows.Count)
        Assert.Equal(4, wDb.QueryInt("SELECT count(*) FROM Radio_Type"))
        ' Here max(Radio_Type_ID) is 9 while there are only 4 rows, so QueryInt and QueryIntValue
        ' are told apart by their results.
        Assert.Equal(9, wDb.QueryIntValue("SELECT max(Radio_Type_ID) FROM Radio_Type"))
        Assert.Equal(8, New SqlDataAccess().FillDataSet("SELECT * FROM State").Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub ChangedDataSetsAreSavedBack()
        Dim wDb As New PageDataAccess
        Dim wDs As DataSet = wDb.FillDataSet("SELECT * FROM equip")
        ' The values go in column order: the Nothing in the first column is followed by incidentId
        ' 7, equipNbr and kitNbr. UpdateDataSet returns Nothing on success.
        wDs.Tables(0).Rows.Add(Nothing, 7, "E-2", "K-9")
        Assert.Null(wDb.UpdateDataSet(wDs, "equip"))
        wDs = New SqlDataAccess().FillDataSet("SELECT * FROM equip")
        wDs.Tables(0).Rows(0)("kitNbr") = "K-10"
        Assert.Null(New SqlDataAccess().UpdateDataSet(wDs, "equip"))
        ' One concatenated value checks the insert made through PageDataAccess and the update made
        ' through SqlDataAccess on the same row.
        Assert.Equal("E-2|K-10", wApp.Db.Scalar("SELECT equipNbr || '|' || kitNbr FROM equip"))
    End Sub

    <Fact>
    Public Sub RowErrorsAreCollectedForColumnsWithASpace()
        Dim wTable As New DataTable
        wTable.Columns.Add("radio nbr")
        wTable.Columns.Add("cache")
        Dim wRow = wTable.Rows.Add("12", "C1")
        wRow.SetColumnError("radio nbr", "too long")
        wRow.SetColumnError("cache", "unknown")
        ' Only the error of the column whose name holds a space appears, followed by <br> and the
        ' marker text. Both classes must give the same string, and a table without errors gives
        ' Nothing.
        Assert.Equal("radio nbr: too long<br><<<<<<<<>>>>>>>>", New PageDataAccess().CollectRowErrors(wTable))
        Assert.Equal("radio nbr: too long<br><<<<<<<<>>>>>>>>", New SqlDataAccess().CollectRowErrors(wTable))
        Assert.Null(New PageDataAccess().CollectRowErrors(New DataTable))
    End Sub

    <Fact>
    Public Sub ATransactionCommitsOrRollsBack()
        Dim wDb As New PageDataAccess
        wDb.BeginTransaction()
        Assert.Equal(2, wDb.ExecuteBatch({InsertEquip("E-3"), InsertEquip("E-4")}))
        Dim wReader = wDb.ExecuteReader("SELECT count(*) FROM equip")
        Assert.True(wReader.Read())
        ' SQLite's count(*) comes back as a Long. The reader runs inside the open transaction, so
        ' it sees the two uncommitted rows.
        Assert.Equal(2L, wReader(0))
        wReader.Close()
        wDb.RollbackTransaction()
        wDb.CloseConnection()
        ' The count is taken on a separate connection after the rollback, so 0 proves that neither
        ' insert was kept.
        Assert.Equal(0L, wApp.Db.Scalar("SELECT count(*) FROM equip"))
        Dim wSql As New SqlDataAccess
        wSql.BeginTransaction()
        wSql.ExecuteBatch({InsertEquip("E-5")})
        Assert.True(wSql.ExecuteReader("SELECT equipNbr FROM equip").Read())
        wSql.CommitTransaction()
        wSql.CloseConnection()
        Assert.Equal("E-5", wApp.Db.Scalar("SELECT group_concat(equipNbr) FROM equip"))
    End Sub

    <Fact>
    Public Sub AFailingStatementComesBackAsADSExceptionNamingIt()
        Dim wDb As New PageDataAccess
        wDb.BeginTransaction()
        Dim wBatch = {InsertEquip("E-6"), "INSERT INTO nowhere VALUES (1)", InsertEquip("E-7")}
        Dim wError = Assert.Throws(Of DSException)(Function() wDb.ExecuteBatch(wBatch))
        wDb.RollbackTransaction()
        wDb.CloseConnection()
        Assert.Equal(1, wError.renvobexWhichSQL)
        Assert.Same(wBatch, wError.renvobexSQL)
        Assert.Contains("====> INSERT INTO nowhere", ErrorLogger.ProcessException(wError, Nothing))
        Dim wRows As Integer
        ' A single-statement call reports its SQL as a one-element array.
        Dim wSingle = Assert.Throws(Of DSException)(Sub() Call New SqlDataAccess().ExecuteNonQuery("DELETE FROM nowhere", wRows))
        Assert.Equal({"DELETE FROM nowhere"}, wSingle.renvobexSQL)
        Assert.Throws(Of DSException)(Function() New PageDataAccess().UpdateDataSet(New DataSet(), "equip"))
        ' Also proves that E-6, inserted before the failure, went away with the rollback.
        Assert.Equal(0L, wApp.Db.Scalar("SELECT count(*) FROM equip"))
    End Sub
End Class
