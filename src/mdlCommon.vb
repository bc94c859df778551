Imports System.Configuration

Namespace ESSUtility
    ''' <summary>What the catalogue screens share: grid and combo setup, key filter, colours, settings.</summary>
    Public Module mdlCommon
        ''' <summary>The two colours of the screens' painted background gradient.</summary>
        Public gBgColor1 As Color = Color.White
        Public gBgColor2 As Color = Color.LightSteelBlue

        ''' <summary>
        ''' Whether the current user may change catalogues. The program sets it after sign-in; the
        ''' right is full by default.
        ''' </summary>
        Public gQuyenCapNhat As Boolean = True

        ''' <summary>The screens add their own bound columns; rows are read-only and selected whole.</summary>
        Public Sub SetUpDataGridView(grid As DataGridView)
            grid.AutoGenerateColumns = False
            grid.ReadOnly = True
            grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            grid.MultiSelect = False
        End Sub

        ''' <summary>Values from the table's first column, texts from its second.</summary>
        Public Sub FillCombo(combo As ComboBox, table As DataTable)
            combo.DisplayMember = table.Columns(1).ColumnName
            combo.ValueMember = table.Columns(0).ColumnName
            combo.DataSource = table
        End Sub

        ''' <summary>True (suppress the key) unless it is a digit, a control key or one of allowed.</summary>
        Public Function HandleNumberKey(keyChar As Char, allowed As String) As Boolean
            Return Not (Char.IsDigit(keyChar) OrElse Char.IsControl(keyChar) OrElse allowed.IndexOf(keyChar) >= 0)
        End Function

        ''' <summary>The name of the category database, from the program's config.</summary>
        Public Function getDatabaseNameCategory() As String
            Return ConfigurationManager.AppSettings("DatabaseNameCategory")
        End Function

        ''' <summary>The buttons that change data are enabled only when the user's right allows it.</summary>
        Public Sub SetQuyenTruyCap(cmdSave As Control, cmdAdd As Control, cmdEdit As Control, cmdDelete As Control)
            For Each button In {cmdSave, cmdAdd, cmdEdit, cmdDelete}
                button.Enabled = gQuyenCapNhat
            Next
        End Sub
    End Module
End Namespace
