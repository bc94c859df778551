Imports ESSConnect
Imports ESSUtility

Public Class LoaiGiayToTests
    Public Sub New()
        NewDatabase()
    End Sub

    Private Shared Function Options(typeId As Integer) As String()
        Return Connect.SelectTable("SELECT Ten_lua_chon FROM STU_LoaiGiayTo_LuaChon WHERE ID_giay_to = @p0 ORDER BY ID_lua_chon", typeId).Rows.
            Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    ''' <summary>
    ''' Load must run before Show so the screen knows which type it edits and which title to
    ''' display.
    ''' </summary>
    Private Shared Function Open(typeId As Integer) As frmESS_LoaiGiayTo_ThemMoi
        Dim screen As New frmESS_LoaiGiayTo_ThemMoi
        screen.Load(typeId, "Giấy khai sinh")
        Return Show(screen)
    End Function

    <Fact>
    Public Sub AddEditDelete()
        Using screen = Open(5)
            Assert.Equal("Giấy khai sinh", screen.Ten_giay_to.Text)
            For Each name In {"Bản chính", "Bản sao"}
                Click(screen.cmdAdd)
                screen.txtTen_lua_chon.Text = name
                Click(screen.cmdSave)
            Next
            ' Both saves went to type 5, the id passed to Load.
            Assert.Equal({"Bản chính", "Bản sao"}, Options(5))

            ' Edit acts on the current row, so the second option is selected first.
            screen.DataGridViewDM.CurrentCell = screen.DataGridViewDM.Rows(1).Cells("Ten_lua_chon")
            Click(screen.cmdEdit)
            screen.txtTen_lua_chon.Text = "Bản sao công chứng"
            Click(screen.cmdSave)
            Assert.Equal({"Bản chính", "Bản sao công chứng"}, Options(5))

            screen.DataGridViewDM.CurrentCell = screen.DataGridViewDM.Rows(0).Cells("Ten_lua_chon")
            Click(screen.cmdDelete)
            Assert.Equal({"Bản sao công chứng"}, Options(5))

            ' With the table gone, the save fails with exactly one message and the screen stays in
            ' edit mode.
            Connect.Execute("DROP TABLE STU_LoaiGiayTo_LuaChon")
            Click(screen.cmdAdd)
            screen.txtTen_lua_chon.Text = "Bản dịch"
            Click(screen.cmdSave)
            Assert.Single(Messages)
            Assert.True(screen.cmdSave.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ListsOnlyItsOwnTypesOptions()
        ' Seeds one option for each of two types.
        Connect.Execute("INSERT INTO STU_LoaiGiayTo_LuaChon (ID_giay_to, Ten_lua_chon) VALUES (5, N'Bản chính'), (6, N'Bản dịch')")
        Using screen = Open(6)
            ' The grid's new-row placeholder is skipped. Only type 6's option may appear.
            Assert.Equal({"Bản dịch"}, screen.DataGridViewDM.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("Ten_lua_chon").Value)))
        End Using
    End Sub
End Class
