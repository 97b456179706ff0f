Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon

Public Class InputSkTests
    ''' <summary>Opens the dialog for a sheet with two code cells and, while it is shown, runs act on it.</summary>
    Private Shared Function Input(chart As String, act As Action(Of welneLor.FrmInputSk)) As List(Of (String, String))
        Dim got As List(Of (String, String)) = Nothing
        Using spread As New FpSpread
            spread.Sheets.Add(New SheetView With {.RowCount = 4, .ColumnCount = 3})
            spread.Sheets(0).Cells(1, 1).Tag = "SKCODE1"
            spread.Sheets(0).Cells(2, 1).Tag = "SKCODE2"
            Dim done = OnShown(act)
            Call New welneLor.clsEMRNewViewer().ShowInputSk(spread.Sheets(0),
                New welneLor.InfoDto With {.Saup = "1", .Chart = chart, .Ymd = "20261214", .Weibgu = "2"},
                Sub(result) got = result.Select(Function(x) (x.Item1, x.Item2)).ToList())
            done()
        End Using
        Return got
    End Function

    ' Two of the patient's codes chosen in turn go into the two code cells and come back through
    ' the callback in order; the clipboard holds what it held before. A patient whose chart has no
    ' order-history table yet gets an empty list.
    <Fact>
    Public Sub ShowInputSk_HandsBackTheChosenCodesInOrder()
        Db.Open()
        TableCreate(myCon, "dd", WSREC.DBDir, "d98022000")
        Exec("DELETE FROM hospital.d98022000 WHERE dd_chart LIKE '9802100_'")
        Exec("INSERT INTO hospital.d98022000 VALUES('1','2','98021001','20261210',1,'01','C','MJ45','엠당뇨병'),('1','2','98021001','20261212',1,'01','C','MI10','엠고혈압')")

        Sta.Run(Sub()
                    Clipboard.SetText("before M21")
                    Dim got = Input("98021001",
                                    Sub(f)
                                        Dim list = f.SkSearchControl1.sprDataList
                                        Assert.Equal(2, list.Sheets(0).RowCount)
                                        Dim rowOf = Function(code As String) Enumerable.Range(0, 2).First(Function(r) CStr(list.Sheets(0).Cells(r, 0).Value) = code)
                                        RaiseCell(list, "CellDoubleClick", rowOf("MI10"), 0)
                                        RaiseCell(list, "CellDoubleClick", rowOf("MJ45"), 0)
                                        f.btnInput.PerformClick()
                                    End Sub)
                    Assert.Equal({("SKCODE1", "MI10"), ("SKCODE2", "MJ45")}, got)
                    Assert.Equal("before M21", Clipboard.GetText())

                    Exec("DROP TABLE IF EXISTS hospital.d98024000")
                    Dim rows = -1
                    got = Input("98023001", Sub(f)
                                                rows = f.SkSearchControl1.sprDataList.Sheets(0).RowCount
                                                f.btnClose.PerformClick()
                                            End Sub)
                    Assert.Equal(0, rows)
                    Assert.Null(got)
                End Sub)
    End Sub
End Class
