/*
 * Exercises each editable list through its buttons: required-field and format messages on add,
 * then picking a row, moving with the navigation buttons, updating, deleting one row and deleting
 * all. Rows are read back with Column in grid order, so each asserted array checks both order and
 * count. Lists that only some kinds use are reached by first choosing the kind with
 * Filling.ChooseKind. Paired text boxes and combo boxes are expected to stay in step in both
 * directions.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace PCS1121.Tests
{
    public class ListTests
    {
        /// <summary>
        /// A null cell value throws, so each column read must be set in every row. An empty grid
        /// gives an empty array.
        /// </summary>
        private static string[] Column(DataGridView grid, string column)
        {
            return grid.Rows.Cast<DataGridViewRow>().Select(row => row.Cells[column].Value.ToString()).ToArray();
        }

        [Fact]
        public void FactoriesFollowTheirRulesAndCanBeAddedPickedUpdatedAndDeleted()
        {
            using (var form = Ui.Start())
            {
                // With nothing entered, the country is the first check to fail, and it is the only
                // message shown.
                Assert.Equal(new[] { "國別代碼必填" }, Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoAdd)));

                // Module 3 requires an ISO certificate with an unexpired date and an issuer, and
                // the messages below reach those rules one at a time.
                form.RadioButtonModule3.Checked = true;
                form.ComboBoxFACTORY_DATA_FACTORY_D1.SelectedValue = "CN";
                form.TextBoxFACTORY_DATA_FACTORY_N1.Text = "海外工廠";
                form.TextBoxFACTORY_DATA_FACTORY_A1.Text = "上海市";
                form.TextBoxFACTORY_DATA_FACTORY_R1.Text = "ISO-1";
                form.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text = "1000101";
                Assert.Equal(new[] { "新增失敗(ISO證書已過期)" }, Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoAdd)));
                // The year part is the current year minus 1911 plus 2, padded to three digits,
                // followed by 1231. The date is therefore the end of the year two years ahead and
                // passes the expiry check.
                form.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text = (DateTime.Now.Year - 1911 + 2).ToString("000") + "1231";
                Assert.Equal(new[] { "品管證書核發機構" }, Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoAdd)));
                form.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue = "JP-JQA";
                // Choosing this issuer fills FACTORY_S1 with JP as soon as the value changes,
                // before any add.
                Assert.Equal("JP", form.TextBoxFACTORY_DATA_FACTORY_S1.Text);
                Assert.Equal(new[] { "品管證書核發機構所核發之品管證書非本局認可範圍，請逕與品管證書核發機構聯繫或逕洽本局" }, Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoAdd)));
                // This issuer passes the recognition check, so the next rule to fail is the
                // English factory name.
                form.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue = "CN-CQC";
                Assert.Equal(new[] { "廠場名稱(英)必填" }, Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoAdd)));
                form.TextBoxFACTORY_DATA_FACTORY_N1E.Text = "Overseas factory";
                form.TextBoxFACTORY_DATA_FACTORY_A1E.Text = "Shanghai";
                // With every rule met, the add shows no message and the row keeps the issuer code.
                Assert.Empty(Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoAdd)));
                Assert.Equal(new[] { "CN-CQC" }, Column(form.DataGridViewFACTORY_DATA, "FACTORY_O"));

                // Back on module 2, the fields AddFactory sets are enough for a second row.
                form.RadioButtonModule2.Checked = true;
                Filling.AddFactory(form, "第二工廠", "TW");
                Ui.ClickRow(form.DataGridViewFACTORY_DATA, 0);
                Assert.Equal("海外工廠", form.TextBoxFACTORY_DATA_FACTORY_N1.Text);
                // ToNext moves from row 0 to row 1 and loads that row into the edit boxes, so the
                // update below rewrites row 1 in place.
                Ui.Click(form.ButtonFACTORY_DATAToNext);
                Assert.Equal("第二工廠", form.TextBoxFACTORY_DATA_FACTORY_N1.Text);
                form.TextBoxFACTORY_DATA_FACTORY_N1.Text = "改名工廠";
                Ui.Click(form.ButtonFACTORY_DATADoUpdate);
                Assert.Equal(new[] { "海外工廠", "改名工廠" }, Column(form.DataGridViewFACTORY_DATA, "FACTORY_N"));
                Ui.ClickRow(form.DataGridViewFACTORY_DATA, 0);
                // Delete removes only the clicked row; DeleteAll then empties the list.
                Ui.Click(form.ButtonFACTORY_DATADoDelete);
                Assert.Equal(new[] { "改名工廠" }, Column(form.DataGridViewFACTORY_DATA, "FACTORY_N"));
                Ui.Click(form.ButtonFACTORY_DATADoDeleteAll);
                Assert.Empty(Column(form.DataGridViewFACTORY_DATA, "FACTORY_N"));
            }
        }

        [Fact]
        public void ApplicantOfferedAsFirstFactory()
        {
            using (var form = Ui.Start())
            {
                form.TextBoxAPPLY_DATACompanyID.Text = "12345678";
                form.TextBoxAPPLY_DATANameChinese.Text = "申請公司";
                form.MainTabControl.SelectedTab = form.TabPageAPPLY_DATA;
                // OnMouseClick is protected on Control, so reflection calls it to raise the tab
                // control's MouseClick with a left-button click at 0,0.
                var click = typeof(Control).GetMethod("OnMouseClick", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance);
                var messages = Ui.Answer(() => click.Invoke(form.MainTabControl, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0) }), DialogResult.Yes);
                // With Yes to the question, the applicant's Chinese name becomes the only factory
                // row.
                Assert.Equal(new[] { "是否要在生產廠場新增一筆申請人基本資料(Y/N)" }, messages);
                Assert.Equal(new[] { "申請公司" }, Column(form.DataGridViewFACTORY_DATA, "FACTORY_N"));
            }
        }

        [Fact]
        public void CccCodesAreFormattedWarnOnOldCodesAndCanBeNavigatedUpdatedAndDeleted()
        {
            using (var form = Ui.Start())
            {
                form.TextBoxCCC_Code.Text = "8471300";
                // Fewer than 11 digits is rejected outright.
                Assert.Equal(new[] { "請輸入商品號列最少11碼" }, Ui.Answer(() => Ui.Click(form.ButtonPRODUCT_DATA_CCC_CODEDoAdd)));
                form.TextBoxCCC_Code.Text = "85044020003";
                // An old 11-digit code only warns: the row is still added, and the grid check
                // below shows it first.
                Assert.Equal(new[] { "請以修正後(12碼)號列申請" }, Ui.Answer(() => Ui.Click(form.ButtonPRODUCT_DATA_CCC_CODEDoAdd)));
                form.TextBoxCCC_Code.Text = "847130000012";
                Ui.Click(form.ButtonPRODUCT_DATA_CCC_CODEDoAdd);
                // Digits are grouped 4.2.2.2.1 for display, and a 12th digit follows a hyphen, so
                // 847130000012 shows as 8471.30.00.00.1-2.
                Assert.Equal(new[] { "8504.40.20.00.3", "8471.30.00.00.1-2" }, Column(form.DataGridViewCCC_CODE, "CCC_Code"));

                Ui.ClickRow(form.DataGridViewCCC_CODE, 0);
                Ui.Click(form.ButtonPRODUCT_DATA_CCC_CODEToNext);
                // ToNext from row 0 puts row 1's raw digits back into the edit box, without dots
                // or hyphen.
                Assert.Equal("847130000012", form.TextBoxCCC_Code.Text);
                form.TextBoxCCC_Code.Text = "85176200001";
                Ui.Click(form.ButtonPRODUCT_DATA_CCC_CODEDoUpdate);
                Assert.Equal(new[] { "8504.40.20.00.3", "8517.62.00.00.1" }, Column(form.DataGridViewCCC_CODE, "CCC_Code"));
                Ui.ClickRow(form.DataGridViewCCC_CODE, 0);
                Ui.Click(form.ButtonPRODUCT_DATA_CCC_CODEDoDelete);
                Assert.Equal(new[] { "8517.62.00.00.1" }, Column(form.DataGridViewCCC_CODE, "CCC_Code"));
            }
        }

        [Fact]
        public void ProductKindsCanBeAddedPickedUpdatedAndDeleted()
        {
            using (var form = Ui.Start())
            {
                // Kind 8 is chosen so that the product kind list is used in place of CCC codes.
                Filling.ChooseKind(form, 8);
                Assert.Equal(new[] { "產品類別必填" }, Ui.Answer(() => Ui.Click(form.ButtonPRODUCT_DATA_PROD_KINDDoAdd)));
                form.ComboBoxPROD_Kind.SelectedValue = "03";
                // The second combo box lists the items that belong to the chosen first-level kind.
                Assert.Equal(new[] { "電冰箱", "洗衣機", "電風扇" }, form.ComboBoxPROD_Kind2.Items.Cast<object>().Select(form.ComboBoxPROD_Kind2.GetItemText));
                Ui.Click(form.ButtonPRODUCT_DATA_PROD_KINDDoAdd);
                // Typing a code into the text box selects the matching kind, which rebuilds the
                // second list, as the next assert checks.
                form.TextBoxPROD_Kind.Text = "01";
                Assert.Equal(new[] { "個人電腦", "印表機", "顯示器" }, form.ComboBoxPROD_Kind2.Items.Cast<object>().Select(form.ComboBoxPROD_Kind2.GetItemText));
                Ui.Click(form.ButtonPRODUCT_DATA_PROD_KINDDoAdd);
                Ui.ClickRow(form.DataGridViewPROD_KIND, 0);
                // Clicking a row puts its kind back into the combo box, so the update changes that
                // row and gives 04 then 01.
                Assert.Equal("03", form.ComboBoxPROD_Kind.SelectedValue);
                form.ComboBoxPROD_Kind.SelectedValue = "04";
                Ui.Click(form.ButtonPRODUCT_DATA_PROD_KINDDoUpdate);
                Assert.Equal(new[] { "04", "01" }, Column(form.DataGridViewPROD_KIND, "PROD_Kind"));
                Ui.ClickRow(form.DataGridViewPROD_KIND, 1);
                Ui.Click(form.ButtonPRODUCT_DATA_PROD_KINDDoDelete);
                Assert.Equal(new[] { "04" }, Column(form.DataGridViewPROD_KIND, "PROD_Kind"));
            }
        }

        [Fact]
        public void SeriesAndReportsCanBeAddedAndDeletedAll()
        {
            using (var form = Ui.Start())
            {
                Assert.Equal(new[] { "系列型號必填" }, Ui.Answer(() => Ui.Click(form.ButtonSERIAL_DATADoAdd)));
                form.TextBoxSERIAL_S.Text = "A-1";
                Ui.Click(form.ButtonSERIAL_DATADoAdd);
                Assert.Equal(new[] { "A-1" }, Column(form.DataGridViewSERIAL_DATA, "SERIAL_S"));
                Ui.Click(form.ButtonSERIAL_DATADoDeleteAll);
                Assert.Empty(Column(form.DataGridViewSERIAL_DATA, "SERIAL_S"));

                form.TextBoxREPORT_L.Text = "sl02";
                // The report text box upper-cases what is typed and selects the matching combo
                // item.
                Assert.Equal("SL02", form.TextBoxREPORT_L.Text);
                Assert.Equal("SL02", form.ComboBoxREPORT_L.SelectedValue);
                Assert.Equal(new[] { "報告號碼必填" }, Ui.Answer(() => Ui.Click(form.ButtonREPORT_DATADoAdd)));
                form.TextBoxREPORT_R.Text = "R-9";
                Ui.Click(form.ButtonREPORT_DATADoAdd);
                Assert.Equal(new[] { "SL02" }, Column(form.DataGridViewREPORT_DATA, "REPORT_L"));
                Ui.Click(form.ButtonREPORT_DATADoDeleteAll);
                Assert.Empty(Column(form.DataGridViewREPORT_DATA, "REPORT_L"));
            }
        }

        [Fact]
        public void CertificatesKeepTheirDatesInStepAndCanBeAddedPickedUpdatedAndDeleted()
        {
            using (var form = Ui.Start())
            {
                form.TextBoxCERT_T.Text = "2";
                // The type text box drives the type combo box the same way.
                Assert.Equal("2", form.ComboBoxCERT_T.SelectedValue);
                Assert.Equal(new[] { "證書號碼必填" }, Ui.Answer(() => Ui.Click(form.ButtonCERT_DATADoAdd)));
                form.TextBoxCERT_N.Text = "N-1";
                Ui.Type(form.MaskedTextBoxCERT_D, "1130229");
                // The masked year counts from 1911: 113 + 1911 = 2024, and that leap year has a
                // 29th of February, so the picker accepts the value.
                Assert.Equal(new DateTime(2024, 2, 29), form.DateTimePickerCERT_D.Value.Date);
                form.DateTimePickerCERT_E.Value = new DateTime(2027, 12, 31);
                // In the other direction, the picker's year becomes 2027 - 1911 = 116, written
                // back as 1161231.
                Assert.Equal("1161231", form.MaskedTextBoxCERT_E.Text);
                Ui.Click(form.ButtonCERT_DATADoAdd);
                Assert.Equal(new[] { "1161231" }, Column(form.DataGridViewCERT_DATA, "CERT_E"));
                // A successful add clears the number box for the next entry.
                Assert.Equal("", form.TextBoxCERT_N.Text);

                Ui.ClickRow(form.DataGridViewCERT_DATA, 0);
                Assert.Equal("N-1", form.TextBoxCERT_N.Text);
                Assert.Equal("1130229", form.MaskedTextBoxCERT_D.Text);
                form.TextBoxCERT_N.Text = "N-2";
                Ui.Click(form.ButtonCERT_DATADoUpdate);
                Assert.Equal(new[] { "N-2" }, Column(form.DataGridViewCERT_DATA, "CERT_N"));
                Ui.ClickRow(form.DataGridViewCERT_DATA, 0);
                Ui.Click(form.ButtonCERT_DATADoDelete);
                Assert.Empty(Column(form.DataGridViewCERT_DATA, "CERT_N"));
            }
        }

        [Fact]
        public void ChangeItemsFollowItem16AndCanBeAddedPickedUpdatedAndDeleted()
        {
            using (var form = Ui.Start())
            {
                Filling.ChooseKind(form, 6);
                form.ComboBoxCASECHANGE_C.SelectedValue = "16";
                // Item 16 uses the A box and disables B. Choosing item 01 through its text box
                // disables A, so the second row is entered through B.
                Assert.True(form.TextBoxCASECHANGE_A.Enabled);
                Assert.False(form.TextBoxCASECHANGE_B.Enabled);
                form.TextBoxCASECHANGE_A.Text = "新型號";
                Ui.Click(form.ButtonCASECHANGE_DATADoAdd);
                form.TextBoxCASECHANGE_C.Text = "01";
                Assert.False(form.TextBoxCASECHANGE_A.Enabled);
                form.TextBoxCASECHANGE_B.Text = "舊名稱";
                Ui.Click(form.ButtonCASECHANGE_DATADoAdd);
                // Each row shows its item's description in CASECHANGE_S, in the order the rows
                // were added.
                Assert.Equal(new[] { "增列系列型號", "證書名義人名稱" }, Column(form.DataGridViewCASECHANGE_DATA, "CASECHANGE_S"));

                Ui.ClickRow(form.DataGridViewCASECHANGE_DATA, 1);
                Assert.Equal("舊名稱", form.TextBoxCASECHANGE_B.Text);
                form.TextBoxCASECHANGE_B.Text = "原名稱";
                Ui.Click(form.ButtonCASECHANGE_DATADoUpdate);
                // The row for item 16 keeps an empty B value, and only the picked row changes.
                Assert.Equal(new[] { "", "原名稱" }, Column(form.DataGridViewCASECHANGE_DATA, "CASECHANGE_B"));
                Ui.ClickRow(form.DataGridViewCASECHANGE_DATA, 0);
                Ui.Click(form.ButtonCASECHANGE_DATADoDelete);
                Assert.Equal(new[] { "01" }, Column(form.DataGridViewCASECHANGE_DATA, "CASECHANGE_C"));
            }
        }

        [Fact]
        public void TransferNumbersNeedFourteenCharactersAndAgentSeriesNoDuplicates()
        {
            using (var form = Ui.Start())
            {
                Filling.ChooseKind(form, 5);
                form.TextBoxTRANS_N.Text = "CI12345678901";
                // CI12345678901 has 13 characters, one short of the required 14.
                Assert.Equal(new[] { "原證書號碼需14碼 !" }, Ui.Answer(() => Ui.Click(form.ButtonTRANS_DATADoAdd)));
                form.TextBoxTRANS_N.Text = "CI123456789012";
                Ui.Click(form.ButtonTRANS_DATADoAdd);
                form.TextBoxTRANS_N.Text = "CI999999999999";
                Ui.Click(form.ButtonTRANS_DATADoAdd);
                Ui.ClickRow(form.DataGridViewTRANS_DATA_D, 1);
                // ToTop moves from the selected row to row 0 and loads it, so the update rewrites
                // the first number.
                Ui.Click(form.ButtonTRANS_DATAToTop);
                Assert.Equal("CI123456789012", form.TextBoxTRANS_N.Text);
                form.TextBoxTRANS_N.Text = "CI000000000000";
                Ui.Click(form.ButtonTRANS_DATADoUpdate);
                Ui.ClickRow(form.DataGridViewTRANS_DATA_D, 1);
                Ui.Click(form.ButtonTRANS_DATADoDelete);
                Assert.Equal(new[] { "CI000000000000" }, Column(form.DataGridViewTRANS_DATA_D, "TRANS_N"));
                Ui.ClickRow(form.DataGridViewTRANS_DATA_D, 0);
                // The new-file reset comes between picking row 0 and pressing Delete. The list
                // must end empty whichever of the two removes the row.
                form.開啟新檔ToolStripMenuItem.PerformClick();
                Ui.Click(form.ButtonTRANS_DATADoDelete);
                Assert.Empty(Column(form.DataGridViewTRANS_DATA_D, "TRANS_N"));

                Filling.ChooseKind(form, 10);
                form.TextBoxAgent_Serial.Text = "S-1";
                Ui.Click(form.ButtonAgent_SerialDoAdd);
                form.TextBoxAgent_Serial.Text = "S-1";
                // A repeated series is refused and the list keeps one row. The expected message
                // ends with a space, and Assert.Equal compares it exactly.
                Assert.Equal(new[] { "系列型號已輸入重覆 " }, Ui.Answer(() => Ui.Click(form.ButtonAgent_SerialDoAdd)));
                Assert.Equal(new[] { "S-1" }, Column(form.DataGridViewAGENT_SERIAL, "Agent_Serial"));
            }
        }
    }
}
