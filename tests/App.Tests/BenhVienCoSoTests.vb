Imports ESSConnect
Imports ESSUtility

''' <summary>
''' xUnit builds a new instance of this class for each test, so every test starts from an empty
''' database.
''' </summary>
Public Class BenhVienCoSoTests
    Public Sub New()
        NewDatabase()
    End Sub

    Private Shared Function Names() As String()
        Return Connect.SelectTable("SELECT MaBenhVien, TenBenhVien FROM dmDonViBenhVien ORDER BY id").Rows.Cast(Of DataRow)().
            Select(Function(r) $"{r(0)}={r(1)}").ToArray()
    End Function

    ''' <summary>
    ''' Each Click clears Messages, so after Add the list holds only the boxes raised by the save.
    ''' </summary>
    Private Shared Sub Add(screen As frmESS_DMBenhVienCoSo, code As String, name As String)
        Click(screen.btnAdd)
        screen.txtMaBV.Text = code
        screen.txtTenBV.Text = name
        Click(screen.btnSaveAdd)
    End Sub

    <Fact>
    Public Sub AddEditDelete()
        Using screen = Show(New frmESS_DMBenhVienCoSo)
            Add(screen, "BV01", "Bạch Mai")
            Add(screen, "BV02", "Việt Đức")
            ' There is one message, not two, because the second Add's clicks cleared the first
            ' success message.
            Assert.Equal({"Thêm mới thành công!"}, Messages)
            Assert.Equal({"BV01=Bạch Mai", "BV02=Việt Đức"}, Names())
            ' The grid wrapper holds exactly one DataGridView, and Single throws if it holds none
            ' or several.
            Assert.Equal(2, screen.grvDMBenhVien.GridControl.Controls.OfType(Of DataGridView).Single().Rows.Count)

            ' Edit loads the current row, which is the first one (BV01). The code field stays
            ' editable, so the code can change to BV09.
            Click(screen.btnEdit)
            Assert.Equal("BV01", screen.txtMaBV.Text)
            screen.txtMaBV.Text = "BV09"
            screen.txtTenBV.Text = "Bệnh viện Bạch Mai"
            Click(screen.btnSaveEdit)
            Assert.Equal({"BV09=Bệnh viện Bạch Mai", "BV02=Việt Đức"}, Names())

            ' Delete acts on the current row, still BV09 after the edit, and leaves only BV02.
            Click(screen.btnDelete)
            Assert.Equal({"Xóa thành công!"}, Messages)
            Assert.Equal({"BV02=Việt Đức"}, Names())
        End Using
    End Sub

    <Fact>
    Public Sub EditOnAnEmptyListStaysInBrowseMode()
        Using screen = Show(New frmESS_DMBenhVienCoSo)
            ' With no rows, Edit has nothing to load, so the browse buttons stay as they were.
            Click(screen.btnEdit)
            Assert.True(screen.btnEdit.Visible AndAlso screen.btnAdd.Enabled AndAlso screen.btnDelete.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOrUsedCodeAndEmptyNameRefused()
        Using screen = Show(New frmESS_DMBenhVienCoSo)
            ' After the refusal the screen stays in add mode, so the next lines fill the fields
            ' and save again without clicking btnAdd.
            Add(screen, "", "Bạch Mai")
            Assert.Equal({"Chưa nhập mã bệnh viện!"}, Messages)
            screen.txtMaBV.Text = "BV01"
            screen.txtTenBV.Text = " "
            Click(screen.btnSaveAdd)
            Assert.Equal({"Chưa nhập tên bệnh viện!"}, Messages)
            Assert.Empty(Names())

            screen.txtTenBV.Text = "Bạch Mai"
            ' This save creates BV01. The following Add reuses that code, is refused, and the
            ' first name stays.
            Click(screen.btnSaveAdd)
            Add(screen, "BV01", "Bệnh viện khác")
            Assert.Equal({"Thêm mới thất bại, vui lòng kiểm tra lại mã bệnh viện!"}, Messages)
            Assert.Equal({"BV01=Bạch Mai"}, Names())
        End Using
    End Sub
End Class
