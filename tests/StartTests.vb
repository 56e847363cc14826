Imports System.IO
Imports QuabeTor

Public Class StartTests

    <Fact>
    Public Sub FirstStartMakesTheLogbookAndTheNextOpensIt()
        Dim made = NewLogbook()
        Try
            Assert.True(File.Exists(made))
            For Each run In {1, 2}
                Using f = Start(made)
                    Assert.Same(f, NORTENEXFunctions.My.frmMain)
                    Assert.Equal("1 of  1", f.lblNavLocation.Text)
                    Assert.Equal(Date.UtcNow.Date, f.DateTimePicker1.Value.Date)
                    Assert.Equal("1", f.txtEventID.Text)
                    Assert.Equal("X-Country", f.Button10.Text)
                End Using
            Next
            Assert.Equal(made, Setting("DatabasePath", "SOFTWARE\\EvroTia\\QuabeTor\\DatabasePath"))
            Assert.Empty(Dialogs.Seen)
        Finally
            File.Delete(made)
        End Try
    End Sub

    <Fact>
    Public Sub DesignerAdaptersFillAndWriteBackInsertsUpdatesAndDeletes()
        Dim made = NewLogbook()
        Try
            Using f = Start(made)
                Dim types = f.objdsNORTENEX.tblAcftType
                Assert.Equal("C-5", types.Rows(0)("AcftTypeName"))
                types.Rows(0)("txtLongAcftName") = "Galaxy"
                Dim c17 = types.NewRow()
                c17("AcftTypeID") = 2 : c17("AcftTypeName") = "C-17" : c17("booHeavy") = True
                types.Rows.Add(c17)
                f.objdsNORTENEX.tblFlightLogPPC.Rows(0)("Notes") = "first"
                f.UpdateDataSet()
                f.LoadDataSet()
                Assert.Equal("Galaxy", types.Rows.Find(1)("txtLongAcftName"))
                Assert.True(CBool(types.Rows.Find(2)("booHeavy")))
                Assert.Equal("first", f.objdsNORTENEX.tblFlightLogPPC.Rows(0)("Notes"))
                types.Rows.Find(2).Delete()
                f.UpdateDataSet()
                f.LoadDataSet()
                Assert.Null(types.Rows.Find(2))
                Assert.Equal(1, types.Rows.Count)
            End Using
        Finally
            File.Delete(made)
        End Try
    End Sub
End Class
