/*
 * Round-trips applications through the form's File menu, each test driving a fresh MainForm filled
 * by Filling and checking the messages, the file written and what the form shows. Shown takes a
 * snapshot of one control per page, each list's key column and the visible tab pages. Comparing
 * two snapshots therefore proves that a save and reopen kept the values, the list rows in order
 * and the kind's page layout.
 */
using System.Data;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace PCS1121.Tests
{
    public class FileMenuTests
    {
        /// <summary>
        /// Reads one column of every row as text, in grid order. An empty grid gives an empty
        /// array, and a cell whose Value is null throws, so each column read here must be set in
        /// every row.
        /// </summary>
        private static string[] Column(DataGridView grid, string column)
        {
            return grid.Rows.Cast<DataGridViewRow>().Select(row => row.Cells[column].Value.ToString()).ToArray();
        }

        /// <summary>
        /// List rows are joined with '|', so order and count both matter: rows A and B give "A|B",
        /// and swapped rows would not match. Only the first attachment row's FileCount is read, so
        /// that grid needs a row.
        /// </summary>
        private static string[] Shown(MainForm form)
        {
            return new[]
            {
                form.ComboBoxTO_ORG.Text, form.TextBoxFACTVRE_CODE.Text, form.TextBoxAPPLY_NO.Text, form.TextBoxAPPLY_DATANameChinese.Text,
                form.TextBoxAPPLY_DATAEmail.Text, form.TextBoxAgent_NameChinese.Text, form.TextBoxPRODUCT_DATACName.Text, form.TextBoxPRODUCT_DATAType.Text,
                form.TextBoxPre_Audit.Text, form.RadioButtonModule2.Checked.ToString(), form.TextBoxPostponeRsp.Text, form.TextBoxDESIGED_DATANameChinese.Text,
                form.MaskedTextBoxDESIGED_DATACertDate.Text, form.TextBoxTRANS_DATA_MMail.Text, form.TextBoxCASECHANGE_DATAContact.Text,
                form.TextBoxAPPROVE_CASEApprvRsp.Text, form.TextBoxAGENT_SALEAgent_NameChinese.Text, form.MaskedTextBoxAGENT_SALEAgent_Date.Text,
                string.Join("|", Column(form.DataGridViewFACTORY_DATA, "FACTORY_N")), string.Join("|", Column(form.DataGridViewCCC_CODE, "CCC_Code")),
                string.Join("|", Column(form.DataGridViewPROD_KIND, "PROD_Kind")), string.Join("|", Column(form.DataGridViewSERIAL_DATA, "SERIAL_S")),
                string.Join("|", Column(form.DataGridViewREPORT_DATA, "REPORT_R")), string.Join("|", Column(form.DataGridViewCERT_DATA, "CERT_E")),
                string.Join("|", Column(form.DataGridViewTRANS_DATA_D, "TRANS_N")), string.Join("|", Column(form.DataGridViewCASECHANGE_DATA, "CASECHANGE_S")),
                string.Join("|", Column(form.DataGridViewAGENT_SERIAL, "Agent_Serial")), Column(form.DataGridViewAttach_FileM, "FileCount")[0],
                string.Join("|", form.MainTabControl.TabPages.Cast<TabPage>().Select(page => page.Name)),
                string.Join("|", form.PRODUCT_DATATabControl.TabPages.Cast<TabPage>().Select(page => page.Name)),
            };
        }

        /// <summary>
        /// Runs once for each kind from 1 to 10, because each kind fills different pages and so
        /// writes different fields.
        /// </summary>
        [Theory]
        [InlineData(1)]
        [InlineData(2)]
        [InlineData(3)]
        [InlineData(4)]
        [InlineData(5)]
        [InlineData(6)]
        [InlineData(7)]
        [InlineData(8)]
        [InlineData(9)]
        [InlineData(10)]
        public void AnApplicationOfEachKindSurvivesSaveAndOpen(int kind)
        {
            string path = Filling.TempFile("application.pcs");
            string attachment = Filling.TempFile("report.pdf");
            File.WriteAllText(attachment, "report");
            string[] saved;
            // The first form is disposed before the second opens, so whatever the second shows has
            // come from the file.
            using (var form = Ui.Start())
            {
                Filling.Fill(form, kind);
                // The grid's current cell and the edit-row label both point at row 0 before the
                // add click, so the attachment belongs to the first row, whose FileCount Shown
                // reads.
                form.DataGridViewAttach_FileM.CurrentCell = form.DataGridViewAttach_FileM.Rows[0].Cells[1];
                form.lbEditRowIndex.Text = "0";
                Ui.Answer(() => Ui.Click(form.Attach_FileAdd), attachment);
                // Exactly one message, the success text, is expected, so any warning raised by a
                // kind's checks during the save fails that kind.
                var messages = Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), path, DialogResult.OK);
                Assert.Equal(new[] { "存檔成功" }, messages);
                saved = Shown(form);
            }
            // The file is read as key=value lines, and the chosen organization is expected on the
            // last one.
            Assert.Contains("TO_ORG=" + saved[0], File.ReadAllLines(path).Last());
            using (var form = Ui.Start())
            {
                Ui.Answer(() => form.開啟ToolStripMenuItem.PerformClick(), path);
                Assert.Equal(saved, Shown(form));
                // Besides the visible fields, the kind held by the form must come back from the
                // file as the number that was filled.
                Assert.Equal(kind.ToString(), Ui.Field<string>(form, "strAPPLY_KIND"));
            }
        }

        [Fact]
        public void SaveWithAMissingFieldShowsItsMessageAndWritesNothing()
        {
            string path = Filling.TempFile("missing.pcs");
            using (var form = Ui.Start())
            {
                Filling.Fill(form, 3);
                // Kind 3 requires a postponement reason, so blanking it after a full fill leaves
                // that as the only failing check.
                form.TextBoxPostponeRsp.Text = "";
                var messages = Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), path);
                Assert.Equal(new[] { "延展原因:延展原因必填" }, messages);
                // The failed check also selects the page with the missing field. No file exists
                // afterwards, because TempFile never creates one.
                Assert.Same(form.TabPagePOSTPONE_CASE, form.MainTabControl.SelectedTab);
                Assert.False(File.Exists(path));
            }
        }

        [Fact]
        public void SaveAsAddsTheExtensionAndSaveThenWritesThere()
        {
            string first = Filling.TempFile("first.pcs");
            // No extension is given here, so saving as must append .pcs.
            string path = Filling.TempFile("named");
            using (var form = Ui.Start())
            {
                Filling.Fill(form, 1);
                Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), first, DialogResult.OK);
                Ui.Answer(() => form.另存新檔ToolStripMenuItem.PerformClick(), path, DialogResult.OK);
                Assert.True(File.Exists(path + ".pcs"));
                form.TextBoxAPPLY_DATANameChinese.Text = "改名公司";
                // No path is given for this save, so it must reuse the save-as target: the new
                // name appears there and not in the first file.
                Assert.Equal(new[] { "存檔成功" }, Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick()));
                Assert.Contains("NAMECHINESE=改名公司", File.ReadAllLines(path + ".pcs"));
                Assert.DoesNotContain("NAMECHINESE=改名公司", File.ReadAllLines(first));
            }
        }

        [Fact]
        public void CloseAsksToSaveAndNoEmptiesTheFormAsNewDoesAndExitEnds()
        {
            string closed = Filling.TempFile("closed.pcs");
            string next = Filling.TempFile("next.pcs");
            using (var form = Ui.Start())
            {
                Filling.Fill(form, 1);
                // After Yes to the save question the form is not emptied, as the name check shows.
                // Only No clears it below.
                var messages = Ui.Answer(() => form.關閉檔案ToolStripMenuItem.PerformClick(), DialogResult.Yes, "");
                Assert.Equal(new[] { "是否存檔??" }, messages);
                Assert.Equal("測試股份有限公司", form.TextBoxAPPLY_DATANameChinese.Text);
                Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), closed, DialogResult.OK);

                messages = Ui.Answer(() => form.關閉檔案ToolStripMenuItem.PerformClick(), DialogResult.No);
                Assert.Equal(new[] { "是否存檔??" }, messages);
                // After No, the text boxes are blank, the lists have no rows and the organization
                // box has no selection (index -1).
                Assert.Equal("", form.TextBoxAPPLY_DATANameChinese.Text);
                Assert.Equal(0, form.DataGridViewFACTORY_DATA.Rows.Count);
                Assert.Equal(-1, form.ComboBoxTO_ORG.SelectedIndex);
                Filling.Fill(form, 1);
                form.TextBoxAPPLY_DATANameChinese.Text = "新公司";
                Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), next, DialogResult.OK);
                Assert.Contains("NAMECHINESE=新公司", File.ReadAllLines(next));
                // The closed file must not receive the new name, so a save after closing writes to
                // the newly given path.
                Assert.DoesNotContain("NAMECHINESE=新公司", File.ReadAllLines(closed));

                Filling.Fill(form, 1);
                form.開啟新檔ToolStripMenuItem.PerformClick();
                Assert.Equal("", form.TextBoxPRODUCT_DATACName.Text);
                Assert.Equal(0, form.DataGridViewCCC_CODE.Rows.Count);

                // Exit must leave the form disposed, not merely hidden.
                form.結束ToolStripMenuItem.PerformClick();
                Assert.True(form.IsDisposed);
            }
        }
    }
}
