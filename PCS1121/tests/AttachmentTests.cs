using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace PCS1121.Tests
{
    public class AttachmentTests
    {
        [Fact]
        public void FilesArePickedForADocumentCountedAndRemoved()
        {
            string first = Filling.TempFile("first.pdf");
            string second = Filling.TempFile("second.pdf");
            File.WriteAllText(first, "1");
            File.WriteAllText(second, "2");
            using (var form = Ui.Start())
            {
                Ui.ClickRow(form.DataGridViewAttach_FileM, 2);
                Assert.Equal("型式試驗報告", form.LabelDoc_Kind_Name.Text);
                Assert.Equal("3", form.LabelRowCount.Text);
                Ui.Answer(() => Ui.Click(form.Attach_FileAdd), first);
                Ui.Answer(() => Ui.Click(form.Attach_FileAdd), second);
                Ui.ClickRow(form.DataGridViewAttach_FileM, 2);
                Assert.Equal(new[] { first, second }, form.DataGridViewAttach_FileD.Rows.Cast<DataGridViewRow>().Select(r => r.Cells["FileSortName"].Value).ToArray());
                Assert.Equal("2", form.DataGridViewAttach_FileM.Rows[2].Cells["FileCount"].Value.ToString());
                Assert.Equal(Color.PowderBlue, form.DataGridViewAttach_FileM.Rows[2].Cells["FileCount"].Style.BackColor);

                Ui.ClickRow(form.DataGridViewAttach_FileD, 0, 0);
                Assert.Equal(new[] { second }, form.DataGridViewAttach_FileD.Rows.Cast<DataGridViewRow>().Select(r => r.Cells["File_NameD"].Value).ToArray());
                Assert.Equal("1", form.DataGridViewAttach_FileM.Rows[2].Cells["FileCount"].Value.ToString());
                Ui.ClickRow(form.DataGridViewAttach_FileD, 0, 0);
                Assert.Equal(Color.White, form.DataGridViewAttach_FileM.Rows[2].Cells["FileCount"].Style.BackColor);
            }
        }

        [Fact]
        public void TheDocumentsFollowTheCccCodesAndProductKindsOfTheKind()
        {
            using (var form = Ui.Start())
            {
                form.TextBoxCCC_Code.Text = "84713000001";
                Ui.Click(form.ButtonPRODUCT_DATA_CCC_CODEDoAdd);
                Filling.ChooseKind(form, 2);
                var documents = form.DataGridViewAttach_FileM.Rows.Cast<DataGridViewRow>().Select(r => (string)r.Cells["Doc_Kind_Name"].Value).ToList();
                Assert.Contains("電磁相容測試報告", documents);
                Assert.Contains("系列型號差異說明", documents);

                form.CheckBoxIsKind8.Checked = true;
                form.ComboBoxPROD_Kind.SelectedValue = "03";
                Ui.Click(form.ButtonPRODUCT_DATA_PROD_KINDDoAdd);
                form.MainTabControl.SelectedIndex = 0;
                form.CheckBoxIsKind8.Checked = false;
                form.CheckBoxIsKind8.Checked = true;
                documents = form.DataGridViewAttach_FileM.Rows.Cast<DataGridViewRow>().Select(r => (string)r.Cells["Doc_Kind_Name"].Value).ToList();
                Assert.Contains("家用電器安全測試報告", documents);
                Assert.DoesNotContain("電磁相容測試報告", documents);
            }
        }
    }
}
