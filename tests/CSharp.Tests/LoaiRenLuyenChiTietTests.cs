/*
 * Tests the detailed rèn luyện catalogue screen, where each entry belongs to a parent type chosen
 * in cmbCap and carries a score in txtOther. Add works like the other catalogue tests but first
 * picks a parent by index; -1 leaves the combo unchosen. Rows reads ID_loai_rl first, so the
 * assertions also check which parent was stored.
 */
using System.Data;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using ESSConnect;
using ESSUtility;
using Xunit;

public class LoaiRenLuyenChiTietTests
{
    public LoaiRenLuyenChiTietTests() => Ui.NewDatabase();

    static string[] Rows() => Connect.SelectTable("SELECT ID_loai_rl, Ky_hieu_ct, Ten_loai_ct, Diem_ct FROM dmLoaiRenLuyenChiTiet ORDER BY ID_loai_rl_ct")
        .Rows.Cast<DataRow>().Select(r => string.Join("|", r.ItemArray)).ToArray();

    static void Add(frmESS_DMLoaiRenLuyenChiTiet screen, int parentIndex, string code, string name, string score)
    {
        Ui.Click(screen.cmdAdd);
        // A negative index skips the selection so a save with no parent can be tried.
        if (parentIndex >= 0) screen.cmbCap.SelectedIndex = parentIndex;
        screen.txtMa.Text = code;
        screen.txtTen.Text = name;
        screen.txtOther.Text = score;
        Ui.Click(screen.cmdSave);
    }

    [Fact]
    public void AddEditDelete()
    {
        using (var screen = Ui.Show(new frmESS_DMLoaiRenLuyenChiTiet()))
        {
            // The combo lists parent rows as DataRowView in this order, so index 0, 1, 2 map to
            // these three names.
            Assert.Equal(new[] { "Ý thức học tập", "Chấp hành nội quy", "Hoạt động phong trào" },
                screen.cmbCap.Items.Cast<DataRowView>().Select(r => (string)r["Ten_loai"]));
            Add(screen, 0, "HT1", "Đi học đầy đủ", "10");
            Add(screen, 1, "NQ1", "Vi phạm nội quy", "-5");
            Assert.Equal(new[] { "Bạn đã cập nhật thành công !" }, Ui.Messages);
            // Parent index 0 is stored as ID_loai_rl 1 and index 1 as 2, so the rows begin "1|"
            // and "2|".
            Assert.Equal(new[] { "1|HT1|Đi học đầy đủ|10", "2|NQ1|Vi phạm nội quy|-5" }, Rows());

            screen.DataGridViewDM.CurrentCell = screen.DataGridViewDM.Rows[1].Cells["Ten_loai_ct"];
            Ui.Click(screen.cmdEdit);
            Assert.Equal("Chấp hành nội quy", screen.cmbCap.Text);
            // Moving the entry to index 2 should store parent id 3, as the next assertion shows.
            screen.cmbCap.SelectedIndex = 2;
            screen.txtOther.Text = "-10";
            Ui.Click(screen.cmdSave);
            Assert.Equal(new[] { "1|HT1|Đi học đầy đủ|10", "3|NQ1|Vi phạm nội quy|-10" }, Rows());

            screen.DataGridViewDM.CurrentCell = screen.DataGridViewDM.Rows[0].Cells["Ten_loai_ct"];
            Ui.Click(screen.cmdDelete);
            Assert.Equal(new[] { "3|NQ1|Vi phạm nội quy|-10" }, Rows());
        }
    }

    [Fact]
    public void AddRefusesNoParentOrAnExistingCode()
    {
        using (var screen = Ui.Show(new frmESS_DMLoaiRenLuyenChiTiet()))
        {
            Add(screen, -1, "HT1", "Đi học đầy đủ", "10");
            Assert.Equal("Phải chọn loại rèn luyện!", screen.ErrorProvider1.GetError(screen.cmbCap));
            Assert.Empty(Rows());
            Ui.Click(screen.cmdCancel);

            Add(screen, 0, "HT1", "Đi học đầy đủ", "10");
            // The same code under a different parent is still refused, so codes must be unique
            // across all parents.
            Add(screen, 2, "HT1", "Tham gia phong trào", "5");
            Assert.Equal(new[] { "\"HT1\" đã tồn tại!" }, Ui.Messages);
            Assert.Equal(new[] { "1|HT1|Đi học đầy đủ|10" }, Rows());
        }
    }

    [Fact]
    public void ScoreTakesOnlyDigitsAndMinus()
    {
        using (var screen = Ui.Show(new frmESS_DMLoaiRenLuyenChiTiet()))
        {
            // Where is lazy, so the key presses are only sent when Assert.Equal enumerates the
            // result.
            var typed = new[] { '7', '-', '\b', 'a', '.', ' ' }.Where(key =>
            {
                var e = new KeyPressEventArgs(key);
                // OnKeyPress is protected, so it is invoked by reflection to raise txtOther's
                // KeyPress handlers; a key counts as typed when Handled stays false.
                typeof(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(screen.txtOther, new object[] { e });
                return !e.Handled;
            });
            // Digits, minus and backspace get through, while the letter, the dot and the space are
            // blocked.
            Assert.Equal(new[] { '7', '-', '\b' }, typed);
        }
    }
}
