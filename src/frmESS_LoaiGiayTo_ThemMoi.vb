' Maintains the options stored in STU_LoaiGiayTo_LuaChon for one parent record, whose ID_giay_to
' is passed to Load; the grid shows only that parent's rows. Selecting a row copies its ID and
' name into ValueID, ValueTen and the text box. Add and Edit set the add or edit flag, enable the
' text box, lock the grid and swap the buttons; Save reads those flags to choose an insert or an
' update. Save, Cancel and Delete return to browsing through ReloadDataGridView, and Load must run
' first because the grid query depends on _ID_giay_to.
Namespace ESSUtility
Public Class frmESS_LoaiGiayTo_ThemMoi
    Dim add As Boolean = False
    Dim edit As Boolean = False
    ''' <summary>
    ''' Stays False until Load finishes, so SelectionChanged events raised while the grid is first
    ''' bound are ignored.
    ''' </summary>
    Dim loaded As Boolean = False
    Dim _ID_giay_to As Integer = 0
    Dim cls As New clsDanh_muc
    ''' <summary>
    ''' Key and name of the selected option, filled by CheckSelectedGridView and refreshed by
    ''' GetValueFromUI before saving.
    ''' </summary>
    Dim ValueID As Integer
    Dim ValueTen As String

    Private Sub SetValueFromUI()
        txtTen_lua_chon.Text = ValueTen
    End Sub
    Private Sub GetValueFromUI()

        ValueTen = txtTen_lua_chon.Text
    End Sub
    Private Function ValidForm() As Boolean
        Dim ret As Boolean = True
        ErrorProvider1.Clear()
        ' Only an exactly empty name is rejected; a name made of spaces passes.
        If txtTen_lua_chon.Text = "" Then
            ErrorProvider1.SetError(txtTen_lua_chon, "Bạn phải nhập dữ liệu!")
            txtTen_lua_chon.Focus()
            ret = False
        End If

        ValidForm = ret
    End Function

    ''' <summary>
    ''' True gives browse mode, with Add, Edit and Delete shown and Save and Cancel hidden; False
    ''' gives the reverse for editing.
    ''' </summary>
    Private Sub VisibleCmd(ByVal status As Boolean)
        cmdAdd.Visible = status
        cmdEdit.Visible = status
        cmdDelete.Visible = status
        cmdSave.Visible = Not status
        cmdCancel.Visible = Not status
    End Sub


    Private Sub EnableTextBox(ByVal status As Boolean)
        txtTen_lua_chon.Enabled = status
    End Sub

    Private Sub ReloadDataGridView()
        DataGridViewDM.DataSource = cls.CatalogueLoadSQL("SELECT * FROM STU_LoaiGiayTo_LuaChon where ID_giay_to=" & _ID_giay_to).DefaultView
        VisibleCmd(True)
        EnableTextBox(False)
        DataGridViewDM.Enabled = True
        ' Rewrites the text box from ValueTen, so after a save it shows the name that was just
        ' stored.
        SetValueFromUI()
    End Sub


    Private Function CheckSelectedGridView() As Boolean
        Dim Row As DataGridViewRow = DataGridViewDM.CurrentRow
        If Not Row Is Nothing Then
            ValueID = CInt(Row.Cells("ID_lua_chon").Value)
            ValueTen = Row.Cells("Ten_lua_chon").Value.ToString
            SetValueFromUI()
            Return True
        Else
            mdlMsg.Thongbao("Bạn chưa chọn bản ghi nào !", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            Return False
        End If
    End Function

    Public Sub Load(ID_giay_to As Integer, _Ten_giay_to As String)

        Try
            _ID_giay_to = ID_giay_to
            Ten_giay_to.Text = _Ten_giay_to
            Call ReloadDataGridView()
            Call VisibleCmd(True)
            ' Set last so the selection events from the first bind do not run
            ' CheckSelectedGridView, which would show a message if no row is current.
            loaded = True


        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try

            EnableTextBox(True)

            VisibleCmd(False)
            DataGridViewDM.Enabled = False

            txtTen_lua_chon.Text = ""
            add = True


        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        Try
            ' Loads ValueID and ValueTen from the current row so Save knows which record to
            ' update.
            If Not CheckSelectedGridView() Then Return

            EnableTextBox(True)


            VisibleCmd(False)
            DataGridViewDM.Enabled = False

            edit = True


        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdXoa_ESSClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            If Not CheckSelectedGridView() Then Exit Sub
            ' The grid is refreshed only when the delete reports success.
            If cls.CatalogueDelete("STU_LoaiGiayTo_LuaChon", "ID_lua_chon", ValueID) Then
                ReloadDataGridView()
            End If
        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            If Not ValidForm() Then Exit Sub
            If add Then
                Call GetValueFromUI()
                ' Links the new option to the parent through ID_giay_to; the last column pair is
                ' left empty.
                cls.CatalogueInsert("STU_LoaiGiayTo_LuaChon", "ID_giay_to", CStr(_ID_giay_to), "Ten_lua_chon", ValueTen, "", "")
                ReloadDataGridView()
                add = False
            ElseIf edit Then
                ' ValueTen still holds the row's stored name here. If the text is unchanged, for
                ' example "A" kept as "A", Save returns with nothing written and the form stays in
                ' edit mode.
                If ValueTen = txtTen_lua_chon.Text Then Exit Sub
                Call GetValueFromUI()
                cls.CatalogueUpdate("STU_LoaiGiayTo_LuaChon", "ID_lua_chon", ValueID, "Ten_lua_chon", ValueTen, "", "")
                ReloadDataGridView()
                edit = False
            Else
                Call GetValueFromUI()
                cls.CatalogueUpdate("STU_LoaiGiayTo_LuaChon", "ID_lua_chon", ValueID, "Ten_lua_chon", ValueTen, "", "")
                ReloadDataGridView()
                edit = False
            End If
        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Reloading restores browse mode, and clearing both flags keeps the next Save from acting
        ' on an abandoned add or edit.
        Call ReloadDataGridView()
        edit = False
        add = False
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub DataGridViewDM_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridViewDM.SelectionChanged
        If Not loaded Then Exit Sub
        Call CheckSelectedGridView()
    End Sub


End Class
End Namespace
