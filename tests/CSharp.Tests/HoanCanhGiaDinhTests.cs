/*
 * Tests the hoàn cảnh gia đình catalogue screen by driving its buttons and text boxes and then
 * reading the dmHoanCanhGiaDinh table back. The constructor gives each test a fresh database. Add
 * presses Add, fills the three boxes and presses Save. Rows flattens the table so that each
 * assertion compares whole rows.
 */
using System.Data;
using System.Linq;
using ESSConnect;
using ESSUtility;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

public class HoanCanhGiaDinhTests
{
    /// <summary>
    /// xUnit builds a new instance for each test, so every test starts from an empty database.
    /// </summary>
    public HoanCanhGiaDinhTests() => Ui.NewDatabase();

    /// <summary>
    /// Ordering by Id_hc keeps rows in insert order; columns are joined with "|", so an empty
    /// description ends the string with "|", as in "MC|Mồ côi|".
    /// </summary>
    static string[] Rows() => Connect.SelectTable("SELECT Ma_hoan_canh, Ten_hoan_canh, Mo_ta FROM dmHoanCanhGiaDinh ORDER BY Id_hc")
        .Rows.Cast<DataRow>().Select(r => string.Join("|", r.ItemArray)).ToArray();

    static void Add(frmESS_DMHoanCanhGiaDinh screen, string code, string name, string description)
    {
        Ui.Click(screen.cmdAdd);
        screen.txtMa.Text = code;
        screen.txtTen.Text = name;
        screen.txtMoTa.Text = description;
        Ui.Click(screen.cmdSave);
    }

    [Fact]
    public void AddEditDelete()
    {
        using (var screen = Ui.Show(new frmESS_DMHoanCanhGiaDinh()))
        {
            Add(screen, "HN", "Hộ nghèo", "Có sổ hộ nghèo");
            Add(screen, "MC", "Mồ côi", "");
            Assert.Equal(new[] { "HN|Hộ nghèo|Có sổ hộ nghèo", "MC|Mồ côi|" }, Rows());
            Assert.Equal(2, screen.DataGridViewDM.Rows.Count);

            // Pointing CurrentCell at the second grid row makes Edit load the MC record into the
            // boxes.
            screen.DataGridViewDM.CurrentCell = screen.DataGridViewDM.Rows[1].Cells["Ten_hoan_canh"];
            Ui.Click(screen.cmdEdit);
            Assert.Equal("MC", screen.txtMa.Text);
            screen.txtMa.Text = "MCC";
            screen.txtMoTa.Text = "Mồ côi cả cha lẫn mẹ";
            Ui.Click(screen.cmdSave);
            Assert.Equal(new[] { "HN|Hộ nghèo|Có sổ hộ nghèo", "MCC|Mồ côi|Mồ côi cả cha lẫn mẹ" }, Rows());

            screen.DataGridViewDM.CurrentCell = screen.DataGridViewDM.Rows[0].Cells["Ten_hoan_canh"];
            Ui.Click(screen.cmdDelete);
            Assert.Equal(new[] { "MCC|Mồ côi|Mồ côi cả cha lẫn mẹ" }, Rows());

            // Dropping the table makes the next save fail; the screen should show one message and
            // keep Save visible rather than leaving edit mode.
            Connect.Execute("DROP TABLE dmHoanCanhGiaDinh");
            Add(screen, "HN", "Hộ nghèo", "");
            Assert.Single(Ui.Messages);
            Assert.True(screen.cmdSave.Visible);
        }
    }

    [Fact]
    public void ExistingCodeOrEmptyFieldsRefused()
    {
        using (var screen = Ui.Show(new frmESS_DMHoanCanhGiaDinh()))
        {
            Add(screen, "HN", "Hộ nghèo", "");
            Add(screen, "HN", "Hộ cận nghèo", "");
            Assert.Equal(new[] { "\"HN\" đã tồn tại!" }, Ui.Messages);
            // Cancel ends the refused add so the next Add starts from a clean state.
            Ui.Click(screen.cmdCancel);

            Add(screen, "", "", "");
            Assert.Equal("Bạn phải nhập mã!", screen.ErrorProvider1.GetError(screen.txtMa));
            Assert.Equal("Bạn phải nhập tên!", screen.ErrorProvider1.GetError(screen.txtTen));
            Assert.Equal(new[] { "HN|Hộ nghèo|" }, Rows());
        }
    }
}
