/*
 * Checks the main form's start-up state and how choosing a kind of application, ticking the
 * special case and leaving or saving the applicant and licensee fields change it. The tests drive
 * a real MainForm through Ui: radio buttons and check boxes are set directly, which raises their
 * change handlers. The private strAPPLY_KIND field is read by reflection to see the kind code as a
 * string. The tab pages present and the rows of the attachment-file grid are the visible results
 * of each choice.
 */
using System.Data;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace PCS1121.Tests
{
    public class StartTests
    {
        private static string[] Pages(TabControl tabs)
        {
            // Pages the program hides are removed from the collection, so their names are missing
            // here; the tests therefore check membership rather than visibility.
            return tabs.TabPages.Cast<TabPage>().Select(page => page.Name).ToArray();
        }

        [Fact]
        public void StartFillsTheCodeCombosSelectsKindOneAndListsItsDocuments()
        {
            using (var form = Ui.Start())
            {
                // The office codes come from the Code_Id column of the table bound to the combo;
                // the test expects one code to be filtered out and nothing to be selected at
                // start.
                var offices = ((DataTable)form.ComboBoxTO_ORG.DataSource).Rows.Cast<DataRow>().Select(row => (string)row["Code_Id"]).ToList();
                Assert.NotEmpty(offices);
                Assert.DoesNotContain("TW-BSMI", offices);
                Assert.Equal(-1, form.ComboBoxTO_ORG.SelectedIndex);
                Assert.True(form.ComboBoxFACTORY_DATA_FACTORY_D1.Items.Count > 0);
                Assert.True(form.ComboBoxCASECHANGE_C.Items.Count > 0);
                Assert.True(form.RadioButtonKind1.Checked);
                Assert.Equal(new[] { "TabPageAPPLY_KIND", "TabPageAPPLY_NO", "TabPageAPPLY_DATA" }, Pages(form.MainTabControl));
                Assert.True(form.MainTabControl.SelectedTab.Visible);
                Assert.DoesNotContain("TabPagePROD_KIND", Pages(form.PRODUCT_DATATabControl));
                // Kind 1 lists five required documents, and the application form comes first.
                Assert.Equal(5, form.DataGridViewAttach_FileM.Rows.Count);
                Assert.Equal("商品驗證登錄申請書", form.DataGridViewAttach_FileM.Rows[0].Cells["Doc_Kind_Name"].Value);
            }
        }

        [Fact]
        public void EachKindShowsItsOwnPageAndDocuments()
        {
            using (var form = Ui.Start())
            {
                form.RadioButtonAPPLY_Update.Checked = true;
                // Each entry gives a radio button, the tab page it must add, the kind code it must
                // set and a document name that must appear in the grid.
                var kinds = new[]
                {
                    (form.RadioButtonKind3, "TabPagePOSTPONE_CASE", "3", "原證書正本"), (form.RadioButtonKind4, "TabPageDESIGED_DATA", "4", "授權書"),
                    (form.RadioButtonKind5, "TabPageTRANS_DATA_M", "5", "證書轉換同意書"), (form.RadioButtonKind6, "TabPageCASECHANGE_DATA", "6", "變更事項證明文件"),
                    (form.RadioButtonKind7, "TabPageAPPROVE_CASE", "7", "核准文件影本"), (form.RadioButtonKind10, "TabPageAGENT_SALE", "10", "以他人名義銷售同意書"),
                };
                foreach (var (radio, page, kind, document) in kinds)
                {
                    radio.Checked = true;
                    // Messages are pumped so that layout and queued work finish before the pages
                    // and grid are read.
                    Ui.Pump();
                    Assert.Contains(page, Pages(form.MainTabControl));
                    Assert.Equal(kind, Ui.Field<string>(form, "strAPPLY_KIND"));
                    Assert.Contains(document, form.DataGridViewAttach_FileM.Rows.Cast<DataGridViewRow>().Select(r => (string)r.Cells["Doc_Kind_Name"].Value));
                }
                form.RadioButtonKind5.Checked = true;
                // Kind 5 removes the applicant-data page that kinds 1 and 2 show.
                Assert.DoesNotContain("TabPageAPPLY_DATA", Pages(form.MainTabControl));

                form.RadioButtonKind2.Checked = true;
                Assert.Equal(new[] { "TabPageAPPLY_KIND", "TabPageAPPLY_NO", "TabPageAPPLY_DATA" }, Pages(form.MainTabControl));
                // In update mode with kind 2, ticking the special case sets code 9, fills the
                // application number with "V", swaps the code page for the product-kind page and
                // disables kind 3.
                form.CheckBoxIsKind8.Checked = true;
                Assert.Equal("9", Ui.Field<string>(form, "strAPPLY_KIND"));
                Assert.Equal("V", form.TextBoxAPPLY_NO.Text);
                Assert.Contains("TabPagePROD_KIND", Pages(form.PRODUCT_DATATabControl));
                Assert.DoesNotContain("TabPageCCC_CODE", Pages(form.PRODUCT_DATATabControl));
                Assert.False(form.RadioButtonKind3.Enabled);

                form.RadioButtonKind1.Checked = true;
                // The box is still ticked from above, and setting an unchanged value raises no
                // change, so it is cleared and ticked again to make the handler run with kind 1
                // and give code 8.
                form.CheckBoxIsKind8.Checked = false;
                form.CheckBoxIsKind8.Checked = true;
                Assert.Equal("8", Ui.Field<string>(form, "strAPPLY_KIND"));
                Assert.Equal("產品類別說明", form.DataGridViewAttach_FileM.Rows[3].Cells["Doc_Kind_Name"].Value);
            }
        }

        [Fact]
        public void UntickingTheSpecialCaseGivesBackKindOneOrTwo()
        {
            using (var form = Ui.Start())
            {
                form.RadioButtonAPPLY_Update.Checked = true;
                form.CheckBoxIsKind8.Checked = true;
                form.CheckBoxIsKind8.Checked = false;
                // Unticking returns the kind that the radio buttons show: 2 in update mode, and 1
                // after kind 1 is chosen.
                Assert.Equal("2", Ui.Field<string>(form, "strAPPLY_KIND"));
                form.RadioButtonKind1.Checked = true;
                form.CheckBoxIsKind8.Checked = true;
                form.CheckBoxIsKind8.Checked = false;
                Assert.Equal("1", Ui.Field<string>(form, "strAPPLY_KIND"));
                Assert.Equal("商品照片", form.DataGridViewAttach_FileM.Rows[3].Cells["Doc_Kind_Name"].Value);
                Filling.Fill(form, 1);
                // The path answers the save dialog, and the only message expected is the success
                // message, so ticking and unticking leave nothing that fails the save checks.
                Assert.Equal(new[] { "存檔成功" }, Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), Filling.TempFile("unticked.pcs")));
            }
        }

        [Fact]
        public void ApplicantBoxesCheckTheirFormat()
        {
            // OnLeave is protected, so it is called by reflection to raise Leave without moving
            // the focus.
            var leave = typeof(Control).GetMethod("OnLeave", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance);
            using (var form = Ui.Start())
            {
                form.TextBoxAPPLY_DATAEmail.Text = "contact@";
                // An address with nothing after "@" fails the check, while the full address on the
                // next lines passes with no message.
                Assert.Equal(new[] { "Email輸入格式有誤" }, Ui.Answer(() => leave.Invoke(form.TextBoxAPPLY_DATAEmail, new object[] { System.EventArgs.Empty })));
                form.TextBoxAPPLY_DATAEmail.Text = "contact@example.com";
                Assert.Empty(Ui.Answer(() => leave.Invoke(form.TextBoxAPPLY_DATAEmail, new object[] { System.EventArgs.Empty })));

                Filling.ChooseKind(form, 9);
                form.TextBoxAPPLY_NO.Text = "v12345";
                // The number box turns typed letters to upper case as the text changes.
                Assert.Equal("V12345", form.TextBoxAPPLY_NO.Text);
                Assert.Equal(new[] { "輸入格是錯誤，請輸入英文或數字!!" }, Ui.Answer(() => leave.Invoke(form.TextBoxAPPLY_NO, new object[] { System.EventArgs.Empty })));
            }
        }

        [Fact]
        public void TheLicenseeNumberIsACompanyNumberOrAValidIdNumber()
        {
            using (var form = Ui.Start())
            {
                Filling.Fill(form, 4);
                // The two values differ only in the last digit, so the ID number's check digit
                // makes the first one fail and the second one pass.
                form.TextBoxDESIGED_DATACompanyUID.Text = "A123456788";
                // The answer "" cancels any file dialog, so the list holds only the check message.
                Assert.Equal(new[] { "被授權人資料:統一編號格式有誤" }, Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), ""));
                form.TextBoxDESIGED_DATACompanyUID.Text = "A123456789";
                Assert.Equal(new[] { "存檔成功" }, Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), Filling.TempFile("licensee.pcs")));
                form.TextBoxDESIGED_DATACompanyUID.Text = "W123456789";
                // The same W-prefixed number is accepted in both the licensee box and the
                // applicant box.
                form.TextBoxAPPLY_DATACompanyID.Text = "W123456789";
                Assert.Equal(new[] { "存檔成功" }, Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick()));
                form.TextBoxAPPLY_DATACompanyID.Text = "B12345678X";
                // An ID-shaped value whose last character is not a digit fails the applicant
                // check.
                Assert.Equal(new[] { "申請人項目:統一編號格式有誤" }, Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), ""));
            }
        }

        [Fact]
        public void AboutOpensTheAboutBox()
        {
            using (var form = Ui.Start())
            {
                form.關於ToolStripMenuItem.PerformClick();
                Ui.Pump();
                // Single also proves that exactly one about box was opened; it is closed so that
                // it does not outlive the form.
                var about = Application.OpenForms.OfType<AboutBox>().Single();
                Assert.Contains("1.0.0.0", about.Controls["LabelVersion"].Text);
                about.Close();
            }
        }
    }
}
