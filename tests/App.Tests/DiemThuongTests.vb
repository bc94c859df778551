Imports ESSConnect
Imports ESSUtility

''' <summary>The two screens of titles with bonus points: Đoàn viên and Giải thưởng NCKH.</summary>
Public Class DiemThuongTests
    ''' <summary>
    ''' Each test gets its own instance and so a fresh database.
    ''' </summary>
    Public Sub New()
        NewDatabase()
    End Sub

    ''' <summary>
    ''' InlineData needs constants, so the screen is chosen by its NameOf string. CType gives both
    ''' branches of If the common type Form.
    ''' </summary>
    Private Shared Function Open(screenName As String) As Form
        Return Show(If(screenName = NameOf(frmESS_DMDoanVien), CType(New frmESS_DMDoanVien, Form), New frmESS_DMGiaiThuongNCKH))
    End Function

    ''' <summary>
    ''' Searches nested controls by name. Single throws unless exactly one matches, so both screens
    ''' must use the same control names.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(screen As Form, name As String) As T
        Return CType(screen.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Sub Add(screen As Form, name As String, points As String)
        Click(Find(Of Button)(screen, "cmdAdd"))
        Find(Of TextBox)(screen, "txtTen").Text = name
        Find(Of TextBox)(screen, "txtDiem").Text = points
        Click(Find(Of Button)(screen, "cmdSave"))
    End Sub

    ''' <summary>
    ''' Table and field names come from the InlineData constants below.
    ''' </summary>
    Private Shared Function Rows(table As String, nameField As String) As String()
        Return Connect.SelectTable($"SELECT {nameField}, Diem_thuong FROM {table}").Rows.Cast(Of DataRow)().Select(Function(r) $"{r(0)}={r(1)}").ToArray()
    End Function

    ''' <summary>
    ''' Runs the same steps on both screens, each with its own table and name column.
    ''' </summary>
    <Theory>
    <InlineData(NameOf(frmESS_DMDoanVien), "dmChucDanhDoanVien", "Chuc_danh")>
    <InlineData(NameOf(frmESS_DMGiaiThuongNCKH), "dmGiaiThuongNCKH", "Giai_thuong")>
    Public Sub AddEditDelete(screenName As String, table As String, nameField As String)
        Using screen = Open(screenName)
            Add(screen, "Bí thư", "2.5")
            Add(screen, "Ủy viên", "1")
            Assert.Equal({"Bí thư=2.5", "Ủy viên=1"}, Rows(table, nameField))
            Dim grid = Find(Of DataGridView)(screen, "DataGridViewDM")
            Assert.Equal(2, grid.Rows.Count)

            ' The grid column is looked up by the database field name. Selecting the row copies
            ' its name into txtTen.
            grid.CurrentCell = grid.Rows(0).Cells(nameField)
            Assert.Equal("Bí thư", Find(Of TextBox)(screen, "txtTen").Text)
            Click(Find(Of Button)(screen, "cmdEdit"))
            Find(Of TextBox)(screen, "txtDiem").Text = "3"
            Click(Find(Of Button)(screen, "cmdSave"))
            Assert.Equal({"Bí thư=3", "Ủy viên=1"}, Rows(table, nameField))

            ' Delete removes the current row, so the second row is selected first.
            grid.CurrentCell = grid.Rows(1).Cells(nameField)
            Click(Find(Of Button)(screen, "cmdDelete"))
            Assert.Equal({"Bí thư=3"}, Rows(table, nameField))
            Assert.Equal(1, grid.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyNameOrNonNumericPointsRefused()
        ' Validation errors go to ErrorProvider1 rather than to message boxes.
        Using screen = CType(Open(NameOf(frmESS_DMDoanVien)), frmESS_DMDoanVien)
            Add(screen, "", "1")
            Assert.Equal("Bạn phải nhập tên!", screen.ErrorProvider1.GetError(screen.txtTen))
            Find(Of TextBox)(screen, "txtTen").Text = "Bí thư"
            ' "hai" is not a number and is refused like an empty value.
            Find(Of TextBox)(screen, "txtDiem").Text = "hai"
            Click(screen.cmdSave)
            Assert.Equal("Bạn phải nhập điểm !", screen.ErrorProvider1.GetError(screen.txtDiem))
            Assert.Empty(Rows("dmChucDanhDoanVien", "Chuc_danh"))
            ' After a refusal the screen stays in edit mode with cmdSave shown.
            Assert.True(screen.cmdSave.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub FailedSaveIsReported()
        Using screen = CType(Open(NameOf(frmESS_DMDoanVien)), frmESS_DMDoanVien)
            ' The table is dropped after the screen has loaded, so only the save fails. Exactly
            ' one message box is expected.
            Connect.Execute("DROP TABLE dmChucDanhDoanVien")
            Add(screen, "Bí thư", "2")
            Assert.Single(Messages)
            Assert.True(screen.cmdSave.Visible)
        End Using
    End Sub
End Class
