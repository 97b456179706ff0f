Imports pelnodexModCommon.modCommon

Public Class CommonDbTests
    ' The authorisation log is written by first-commit code through My_EXECUTE on the hospital database.
    <Fact>
    Public Sub AuthLogInsert_WritesItsRow()
        Db.Open()
        My_EXECUTE(myCon, "DELETE FROM authlog WHERE auth_user = 'tlog'", WSREC.DBDir)
        Dim u As New welneLor.UserAuthModel With {.User = "tlog", .ProCode = "EMR01", .ProMyung = "서식편집", .Auth = "111", .InUser = "admin"}
        welneLor.AuthLogRepository.authLogTableInsert(u, "U", "20260101120000", "서식")
        Dim dt = Db.Rows("SELECT auth_date, auth_pro, auth_gubun, auth_type, auth_inuser FROM authlog WHERE auth_user = 'tlog'", WSREC.DBDir)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("20260101120000", dt.Rows(0)("auth_date"))
        Assert.Equal("EMR01", dt.Rows(0)("auth_pro"))
        Assert.Equal("U", dt.Rows(0)("auth_gubun"))
        Assert.Equal("서식", dt.Rows(0)("auth_type"))
    End Sub

    ' A form's data table and its log table are made on demand from the shipped schema's template.
    <Fact>
    Public Sub EmrfTableCreate_MakesTheFormTablesFromTheTemplate()
        Db.Open()
        My_EXECUTE(myCon, "DROP TABLE IF EXISTS emrf9999", "emr")
        My_EXECUTE(myCon, "DROP TABLE IF EXISTS emrflog9999", "emrlog")
        welneLor.modEMRNewViewer.EmrfTableCreate("9999")
        Dim dt = Db.Rows("SELECT table_schema FROM information_schema.tables WHERE table_name IN ('emrf9999', 'emrflog9999') ORDER BY table_schema", "emr")
        Assert.Equal({"emr", "emrlog"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
    End Sub
End Class
