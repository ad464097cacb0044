/*
 * Rebuilds the form's tab layout whenever an application-kind radio button becomes checked, and
 * records the chosen kind as a string code in strAPPLY_KIND. The full page lists MAINTABS and
 * PRODUCT_DATAS are kept aside; the visible MainTabControl and PRODUCT_DATATabControl are cleared
 * and refilled from them in list order, so page order follows those lists. The kind-8 check box
 * picks which product page is left out, and SwitchAPPLY_KIND then locks or unlocks the other kind
 * buttons and adjusts the kind code and the application-number prefix. The factory-data handlers
 * move the factory grid or check the editor fields and append a new row with a fresh GUID to the
 * factory table.
 */
using System;
using System.Data;
using System.Windows.Forms;

namespace PCS1121
{
    public partial class MainForm : Form
    {
        /// <summary>
        /// Kind 3 leaves on the main control the kind page, the number page, the postpone page and
        /// the application-data page, and sets the code to "3", shows the module group and turns
        /// PrintModule off.
        /// </summary>
        private void RadioButtonKind3_CheckedChanged(object sender, EventArgs e)
        {
            // Returns while MAINTABS is null, so a change raised before the page list exists does
            // nothing.
            if (MAINTABS == null)
                return;
            RadioButton radioButton = (RadioButton)sender;
            // CheckedChanged also fires when the button loses its check; only the newly checked
            // button rebuilds, so one switch between kinds rebuilds once.
            if (radioButton.Checked)
            {
                // Pages are only taken off the control here; the same TabPage objects stay in
                // MAINTABS and are added back below.
                MainTabControl.TabPages.Clear();
                foreach (TabPage tabPage in MAINTABS)
                {
                    // The kind-selection page falls to the else branch and is always re-added, so
                    // the user can still switch kinds.
                    if (tabPage.Name != "TabPageAPPLY_KIND")
                    {
                        // The single | evaluates both comparisons, which gives the same result as
                        // || for these plain string tests.
                        if (tabPage.Name == "TabPageAPPLY_NO" | tabPage.Name == "TabPagePOSTPONE_CASE")
                        {
                            MainTabControl.TabPages.Add(tabPage);
                        }
                        else if (tabPage.Name == "TabPageAPPLY_DATA")
                        {
                            MainTabControl.TabPages.Add(tabPage);
                            // The nested control is emptied before refilling, so repeated kind
                            // switches do not add the same product page twice.
                            PRODUCT_DATATabControl.TabPages.Clear();
                            // Exactly one of two product pages is dropped: with kind 8 checked
                            // TabPageCCC_CODE is hidden, otherwise TabPagePROD_KIND is hidden;
                            // this matches the rebuild in CheckBoxIsKind8_CheckedChanged.
                            if (CheckBoxIsKind8.Checked)
                            {
                                foreach (TabPage page in PRODUCT_DATAS)
                                {
                                    if (!page.Name.Equals("TabPageCCC_CODE"))
                                        PRODUCT_DATATabControl.TabPages.Add(page);
                                }
                            }
                            else
                            {
                                foreach (TabPage page in PRODUCT_DATAS)
                                {
                                    if (!page.Name.Equals("TabPagePROD_KIND"))
                                        PRODUCT_DATATabControl.TabPages.Add(page);
                                }
                            }
                        }
                    }
                    else
                    {
                        MainTabControl.TabPages.Add(tabPage);
                    }
                }
                // The kind is stored as text, so later checks compare strings, as SwitchAPPLY_KIND
                // does with "8" and "9".
                strAPPLY_KIND = "3";
                GroupBoxModule.Visible = true;
                PrintModule = false;
                // Runs after strAPPLY_KIND and PrintModule are set, so the attachment grid is
                // rebound with the new kind's values in place.
                BindDataGridViewAttach_File();
            }
        }

        /// <summary>
        /// Matches kind 3 except for the second main page and PrintModule, which is set to true
        /// here.
        /// </summary>
        private void RadioButtonKind4_CheckedChanged(object sender, EventArgs e)
        {
            if (MAINTABS == null)
                return;
            RadioButton radioButton = (RadioButton)sender;
            if (radioButton.Checked)
            {
                MainTabControl.TabPages.Clear();
                foreach (TabPage tabPage in MAINTABS)
                {
                    if (tabPage.Name != "TabPageAPPLY_KIND")
                    {
                        // Kind 4 shows the licensee data page in place of the postpone page.
                        if (tabPage.Name == "TabPageAPPLY_NO" | tabPage.Name == "TabPageDESIGED_DATA")
                        {
                            MainTabControl.TabPages.Add(tabPage);
                        }
                        else if (tabPage.Name == "TabPageAPPLY_DATA")
                        {
                            MainTabControl.TabPages.Add(tabPage);
                            PRODUCT_DATATabControl.TabPages.Clear();
                            if (CheckBoxIsKind8.Checked)
                            {
                                foreach (TabPage page in PRODUCT_DATAS)
                                {
                                    if (!page.Name.Equals("TabPageCCC_CODE"))
                                        PRODUCT_DATATabControl.TabPages.Add(page);
                                }
                            }
                            else
                            {
                                foreach (TabPage page in PRODUCT_DATAS)
                                {
                                    if (!page.Name.Equals("TabPagePROD_KIND"))
                                        PRODUCT_DATATabControl.TabPages.Add(page);
                                }
                            }
                        }
                    }
                    else
                    {
                        MainTabControl.TabPages.Add(tabPage);
                    }
                }
                strAPPLY_KIND = "4";
                GroupBoxModule.Visible = true;
                // Among the kind handlers here, kind 4 is the only one that turns PrintModule on.
                PrintModule = true;
                BindDataGridViewAttach_File();
            }
        }

        /// <summary>
        /// Kind 5 shows only the kind, number and TabPageTRANS_DATA_M pages; with no
        /// application-data page it leaves PRODUCT_DATATabControl as the last rebuild left it.
        /// </summary>
        private void RadioButtonKind5_CheckedChanged(object sender, EventArgs e)
        {
            if (MAINTABS == null)
                return;
            RadioButton radioButton = (RadioButton)sender;
            if (radioButton.Checked)
            {
                MainTabControl.TabPages.Clear();
                foreach (TabPage tabPage in MAINTABS)
                {
                    if (tabPage.Name != "TabPageAPPLY_KIND")
                    {
                        if (tabPage.Name == "TabPageAPPLY_NO" | tabPage.Name == "TabPageTRANS_DATA_M")
                        {
                            MainTabControl.TabPages.Add(tabPage);
                        }
                    }
                    else
                    {
                        MainTabControl.TabPages.Add(tabPage);
                    }
                }
                strAPPLY_KIND = "5";
                // Only kinds 5 and 10 set GroupBoxkind2.Enabled here; the other kind handlers
                // leave its current state unchanged.
                GroupBoxkind2.Enabled = true;
                // Of the kinds in this part, the module group is visible only for kinds 3 and 4.
                GroupBoxModule.Visible = false;
                PrintModule = false;
                BindDataGridViewAttach_File();
            }
        }

        /// <summary>
        /// Kind 6 keeps the number, case-change and application-data pages and rebuilds the product
        /// pages by the kind-8 check box; module group hidden, PrintModule off.
        /// </summary>
        private void RadioButtonKind6_CheckedChanged(object sender, EventArgs e)
        {
            if (MAINTABS == null)
                return;
            RadioButton radioButton = (RadioButton)sender;
            if (radioButton.Checked)
            {
                MainTabControl.TabPages.Clear();
                foreach (TabPage tabPage in MAINTABS)
                {
                    if (tabPage.Name != "TabPageAPPLY_KIND")
                    {
                        if (tabPage.Name == "TabPageAPPLY_NO" | tabPage.Name == "TabPageCASECHANGE_DATA")
                        {
                            MainTabControl.TabPages.Add(tabPage);
                        }
                        else if (tabPage.Name == "TabPageAPPLY_DATA")
                        {
                            MainTabControl.TabPages.Add(tabPage);
                            PRODUCT_DATATabControl.TabPages.Clear();
                            if (CheckBoxIsKind8.Checked)
                            {
                                foreach (TabPage page in PRODUCT_DATAS)
                                {
                                    if (!page.Name.Equals("TabPageCCC_CODE"))
                                        PRODUCT_DATATabControl.TabPages.Add(page);
                                }
                            }
                            else
                            {
                                foreach (TabPage page in PRODUCT_DATAS)
                                {
                                    if (!page.Name.Equals("TabPagePROD_KIND"))
                                        PRODUCT_DATATabControl.TabPages.Add(page);
                                }
                            }
                        }
                    }
                    else
                    {
                        MainTabControl.TabPages.Add(tabPage);
                    }
                }
                strAPPLY_KIND = "6";
                GroupBoxModule.Visible = false;
                PrintModule = false;
                BindDataGridViewAttach_File();
            }
        }

        /// <summary>
        /// Kind 7 is laid out like kind 6 but with TabPageAPPROVE_CASE as its extra main page, and
        /// code "7".
        /// </summary>
        private void RadioButtonKind7_CheckedChanged(object sender, EventArgs e)
        {
            if (MAINTABS == null)
                return;
            RadioButton radioButton = (RadioButton)sender;
            if (radioButton.Checked)
            {
                MainTabControl.TabPages.Clear();
                foreach (TabPage tabPage in MAINTABS)
                {
                    if (tabPage.Name != "TabPageAPPLY_KIND")
                    {
                        if (tabPage.Name == "TabPageAPPLY_NO" | tabPage.Name == "TabPageAPPROVE_CASE")
                        {
                            MainTabControl.TabPages.Add(tabPage);
                        }
                        else if (tabPage.Name == "TabPageAPPLY_DATA")
                        {
                            MainTabControl.TabPages.Add(tabPage);
                            PRODUCT_DATATabControl.TabPages.Clear();
                            if (CheckBoxIsKind8.Checked)
                            {
                                foreach (TabPage page in PRODUCT_DATAS)
                                {
                                    if (!page.Name.Equals("TabPageCCC_CODE"))
                                        PRODUCT_DATATabControl.TabPages.Add(page);
                                }
                            }
                            else
                            {
                                foreach (TabPage page in PRODUCT_DATAS)
                                {
                                    if (!page.Name.Equals("TabPagePROD_KIND"))
                                        PRODUCT_DATATabControl.TabPages.Add(page);
                                }
                            }
                        }
                    }
                    else
                    {
                        MainTabControl.TabPages.Add(tabPage);
                    }
                }
                strAPPLY_KIND = "7";
                GroupBoxModule.Visible = false;
                PrintModule = false;
                BindDataGridViewAttach_File();
            }
        }

        /// <summary>
        /// The product pages are rebuilt here whether or not the application-data page is on the
        /// main control, so they are ready when a kind shows it.
        /// </summary>
        private void CheckBoxIsKind8_CheckedChanged(object sender, EventArgs e)
        {
            PRODUCT_DATATabControl.TabPages.Clear();
            if (CheckBoxIsKind8.Checked)
            {
                foreach (TabPage page in PRODUCT_DATAS)
                {
                    if (!page.Name.Equals("TabPageCCC_CODE"))
                        PRODUCT_DATATabControl.TabPages.Add(page);
                }
            }
            else
            {
                foreach (TabPage page in PRODUCT_DATAS)
                {
                    if (!page.Name.Equals("TabPagePROD_KIND"))
                        PRODUCT_DATATabControl.TabPages.Add(page);
                }
            }
            // SwitchAPPLY_KIND runs after the product pages are rebuilt and before the attachment
            // grid is rebound, so the rebind sees the code it sets.
            SwitchAPPLY_KIND();
            BindDataGridViewAttach_File();
        }

        /// <summary>
        /// With kind 8 checked, kinds 3 to 7 and 10 are unchecked and disabled, leaving kind 1 or
        /// 2; update mode picks kind 2 with code "9", otherwise kind 1 with code "8".
        /// </summary>
        private void SwitchAPPLY_KIND()
        {
            if (CheckBoxIsKind8.Checked)
            {
                // Unchecking these buttons raises their CheckedChanged events, but the kind
                // handlers here do work only when Checked is true, so no tabs are rebuilt from
                // these lines.
                RadioButtonKind10.Checked = false;
                RadioButtonKind10.Enabled = false;
                RadioButtonKind7.Checked = false;
                RadioButtonKind7.Enabled = false;
                RadioButtonKind6.Checked = false;
                RadioButtonKind6.Enabled = false;
                RadioButtonKind3.Checked = false;
                RadioButtonKind3.Enabled = false;
                RadioButtonKind4.Checked = false;
                RadioButtonKind4.Enabled = false;
                RadioButtonKind5.Checked = false;
                RadioButtonKind5.Enabled = false;
                if (RadioButtonAPPLY_Update.Checked)
                {
                    RadioButtonKind1.Checked = false;
                    // strAPPLY_KIND is assigned after Checked is set to true, so whatever the
                    // button's CheckedChanged event runs, the code left afterwards is "9".
                    RadioButtonKind2.Checked = true;
                    strAPPLY_KIND = "9";
                    // Only an empty number or exactly "CI" becomes "V"; any longer text the user
                    // typed is kept, e.g. "CI" becomes "V" but "CI12" stays.
                    if (string.IsNullOrEmpty(TextBoxAPPLY_NO.Text) | TextBoxAPPLY_NO.Text == "CI")
                        TextBoxAPPLY_NO.Text = "V";
                }
                else
                {
                    RadioButtonKind2.Checked = false;
                    // As above, the "8" assigned on the next line is the code left after this
                    // button's CheckedChanged event has run.
                    RadioButtonKind1.Checked = true;
                    strAPPLY_KIND = "8";
                    // Outside update mode an empty number or a bare "V" is cleared to empty, so a
                    // prefix left by update mode does not carry over.
                    if (string.IsNullOrEmpty(TextBoxAPPLY_NO.Text) | TextBoxAPPLY_NO.Text == "V")
                        TextBoxAPPLY_NO.Text = "";
                }
            }
            else
            {
                // Buttons are only re-enabled, not re-checked, so kind 1 or 2 stays selected until
                // the user picks another kind.
                RadioButtonKind10.Enabled = true;
                RadioButtonKind7.Enabled = true;
                RadioButtonKind6.Enabled = true;
                RadioButtonKind3.Enabled = true;
                RadioButtonKind4.Enabled = true;
                RadioButtonKind5.Enabled = true;
                // Leaving the special case gives back kind 1, or kind 2 in update mode.
                if (strAPPLY_KIND.Equals("8") || strAPPLY_KIND.Equals("9"))
                    strAPPLY_KIND = RadioButtonAPPLY_Update.Checked ? "2" : "1";
                // Gives back the "CI" prefix when the number is empty or a bare "V"; e.g. in
                // update mode turning kind 8 on and off goes "CI" to "V" to "CI".
                if (string.IsNullOrEmpty(TextBoxAPPLY_NO.Text) | TextBoxAPPLY_NO.Text == "V")
                    TextBoxAPPLY_NO.Text = "CI";
            }
        }

        private void RadioButtonKind10_CheckedChanged(object sender, EventArgs e)
        {
            if (MAINTABS == null)
                return;
            RadioButton radioButton = (RadioButton)sender;
            if (radioButton.Checked)
            {
                MainTabControl.TabPages.Clear();
                foreach (TabPage tabPage in MAINTABS)
                {
                    if (tabPage.Name != "TabPageAPPLY_KIND")
                    {
                        if (tabPage.Name == "TabPageAPPLY_NO" | tabPage.Name == "TabPageAGENT_SALE")
                        {
                            MainTabControl.TabPages.Add(tabPage);
                        }
                        else if (tabPage.Name == "TabPageAPPLY_DATA")
                        {
                            MainTabControl.TabPages.Add(tabPage);
                            PRODUCT_DATATabControl.TabPages.Clear();
                            if (CheckBoxIsKind8.Checked)
                            {
                                foreach (TabPage page in PRODUCT_DATAS)
                                {
                                    if (!page.Name.Equals("TabPageCCC_CODE"))
                                        PRODUCT_DATATabControl.TabPages.Add(page);
                                }
                            }
                            else
                            {
                                foreach (TabPage page in PRODUCT_DATAS)
                                {
                                    if (!page.Name.Equals("TabPagePROD_KIND"))
                                        PRODUCT_DATATabControl.TabPages.Add(page);
                                }
                            }
                        }
                    }
                    else
                    {
                        MainTabControl.TabPages.Add(tabPage);
                    }
                }
                strAPPLY_KIND = "10";
                GroupBoxkind2.Enabled = true;
                GroupBoxModule.Visible = false;
                PrintModule = false;
                BindDataGridViewAttach_File();
            }
        }

        /// <summary>
        /// Each navigation handler calls DataGridViewFACTORY_DATAEditRow only when the move helper
        /// returns true, so the editor is left as is when the grid cannot move.
        /// </summary>
        private void ButtonFACTORY_DATAToTop_Click(object sender, EventArgs e)
        {
            if (!DataGridViewToTop(DataGridViewFACTORY_DATA))
                return;
            DataGridViewFACTORY_DATAEditRow();
        }

        private void ButtonFACTORY_DATAToPrevious_Click(object sender, EventArgs e)
        {
            if (!DataGridViewToPrevious(DataGridViewFACTORY_DATA))
                return;
            DataGridViewFACTORY_DATAEditRow();
        }

        private void ButtonFACTORY_DATAToNext_Click(object sender, EventArgs e)
        {
            if (!DataGridViewToNext(DataGridViewFACTORY_DATA))
                return;
            DataGridViewFACTORY_DATAEditRow();
        }

        private void ButtonFACTORY_DATAToBottom_Click(object sender, EventArgs e)
        {
            if (!DataGridViewToBottom(DataGridViewFACTORY_DATA))
                return;
            DataGridViewFACTORY_DATAEditRow();
        }

        /// <summary>
        /// After every factory row is removed the editor fields are cleared too, so no stale values
        /// stay shown for a row that no longer exists.
        /// </summary>
        private void ButtonFACTORY_DATADoDeleteAll_Click(object sender, EventArgs e)
        {
            DataGridViewDoDeleteAll(myFACTORY_DATA.FACTORY_DATATable);
            FACTORY_DATAEditClear();
        }

        /// <summary>
        /// Checks run in a fixed order and the first failure shows one message and stops; country
        /// code, Chinese name and Chinese address are always required, and the application mode
        /// only while its combo box is visible.
        /// </summary>
        private void ButtonFACTORY_DATADoAdd_Click(object sender, EventArgs e)
        {
            if (ComboBoxFACTORY_DATA_FACTORY_D1.SelectedIndex == -1)
            {
                MessageBox.Show("國別代碼必填", "國別代碼必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            else if (TextBoxFACTORY_DATA_FACTORY_N1.Text.Trim().Length == 0)
            {
                MessageBox.Show("廠場名稱(中)必填", "廠場名稱(中)必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            else if (TextBoxFACTORY_DATA_FACTORY_A1.Text.Trim().Length == 0)
            {
                MessageBox.Show("廠址(中)必填", "廠址(中)必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            else if (ComboBoxFACTORY_DATA_FACTORY_M1.Visible && (ComboBoxFACTORY_DATA_FACTORY_M1.SelectedIndex == -1))
            {
                MessageBox.Show("驗證登錄申請模式必填", "驗證登錄申請模式必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            else
            {
                // The certificate checks apply to modules 3 and 4, and to module 7 unless the
                // selected mode value is "6"; the && means the mode value is read only when module
                // 7 is checked.
                if (RadioButtonModule3.Checked || RadioButtonModule4.Checked || (RadioButtonModule7.Checked && (ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue.ToString() != "6")))
                {
                    // Today's yyyyMMdd number minus 19110000 lowers the year part by 1911 and
                    // keeps the month and day digits; the trimmed expiry text is compared with it
                    // ordinally, character by character, and a lower result is reported as
                    // expired. An empty text compares below it and gets this message as well.
                    if (string.CompareOrdinal(MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text.Trim(), (Convert.ToInt32(DateTime.Now.ToString("yyyyMMdd")) - 19110000).ToString()) < 0)
                    {
                        MessageBox.Show("新增失敗(ISO證書已過期)", "新增失敗(ISO證書已過期)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        return;
                    }
                    if (string.IsNullOrEmpty(TextBoxFACTORY_DATA_FACTORY_R1.Text))
                    {
                        MessageBox.Show("品管證書編號", "品管證書編號", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        return;
                    }
                    if (string.IsNullOrEmpty(MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text))
                    {
                        MessageBox.Show("有效期限", "有效期限", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        return;
                    }
                    if (string.IsNullOrEmpty(TextBoxFACTORY_DATA_FACTORY_O1.Text))
                    {
                        MessageBox.Show("品管證書核發機構", "品管證書核發機構", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        return;
                    }
                    if (ComboBoxFACTORY_DATA_FACTORY_S1.SelectedIndex == -1)
                    {
                        MessageBox.Show("品管機構國別代碼必填", "品管機構國別代碼必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        return;
                    }
                    // A certifier country other than "TW" must equal the factory country text, and
                    // then the English name and English address become required as well.
                    if (!TextBoxFACTORY_DATA_FACTORY_S1.Text.Trim().Equals("TW"))
                    {
                        if (!TextBoxFACTORY_DATA_FACTORY_S1.Text.Trim().Equals(TextBoxFACTORY_DATA_FACTORY_D1.Text.Trim()))
                        {
                            MessageBox.Show("品管證書核發機構所核發之品管證書非本局認可範圍，請逕與品管證書核發機構聯繫或逕洽本局", "品管證書核發機構所核發之品管證書非本局認可範圍，請逕與品管證書核發機構聯繫或逕洽本局", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                            return;
                        }
                        else if (TextBoxFACTORY_DATA_FACTORY_N1E.Text.Trim().Length == 0)
                        {
                            MessageBox.Show("廠場名稱(英)必填", "廠場名稱(英)必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                            return;
                        }
                        else if (TextBoxFACTORY_DATA_FACTORY_A1E.Text.Trim().Length == 0)
                        {
                            MessageBox.Show("廠址必(英)填", "廠址(英)必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                            return;
                        }
                    }
                    else
                    {
                        // For a "TW" certifier an expiry after today but before the same day next
                        // month only warns; the method does not return, so the row is still added.
                        // An expiry equal to today is not greater and gets no warning.
                        if (string.CompareOrdinal(MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text.Trim(), (Convert.ToInt32(DateTime.Now.ToString("yyyyMMdd")) - 19110000).ToString()) > 0)
                        {
                            if (string.CompareOrdinal(MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text.Trim(), (Convert.ToInt32(DateTime.Now.AddMonths(1).ToString("yyyyMMdd")) - 19110000).ToString()) < 0)
                            {
                                MessageBox.Show("ISO證書有效期限最好為一個月以上，以免ISO證書過期無法進行印證。", "ISO證書有效期限最好為一個月以上，以免ISO證書過期無法進行印證。", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                            }
                        }
                    }
                }
                // The row is built only after every check above has passed; each failing check
                // returns before this point.
                DataRow dataRow = myFACTORY_DATA.FACTORY_DATATable.NewRow();
                // Each added row gets a new GUID string as FACTORY_UNID, so two entries with
                // identical field values still differ in this column.
                dataRow["FACTORY_UNID"] = Guid.NewGuid().ToString();
                dataRow["FACTORY_A"] = TextBoxFACTORY_DATA_FACTORY_A1.Text;
                dataRow["FACTORY_P"] = TextBoxFACTORY_DATA_FACTORY_A1E.Text;
                dataRow["FACTORY_C"] = MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text;
                // The expiry is stored twice: the masked text in FACTORY_C and the date picker's
                // value in FACTORY_C_DateTime.
                dataRow["FACTORY_C_DateTime"] = DateTimePickerFACTORY_DATA_FACTORY_C1.Value;
                dataRow["FACTORY_D"] = ComboBoxFACTORY_DATA_FACTORY_D1.SelectedValue;
                dataRow["FACTORY_S"] = ComboBoxFACTORY_DATA_FACTORY_S1.SelectedValue;
                dataRow["FACTORY_N"] = TextBoxFACTORY_DATA_FACTORY_N1.Text;
                dataRow["FACTORY_E"] = TextBoxFACTORY_DATA_FACTORY_N1E.Text;
                dataRow["FACTORY_O"] = ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue;
                // FACTORY_O takes the certifier combo's selected value and FACTORY_L its displayed
                // text.
                dataRow["FACTORY_L"] = ComboBoxFACTORY_DATA_FACTORY_O1.Text;
                dataRow["FACTORY_R"] = TextBoxFACTORY_DATA_FACTORY_R1.Text;
                dataRow["FACTORY_U"] = TextBoxFACTORY_DATA_FACTORY_U1.Text;
                // FACTORY_M holds the mode only while its combo box is visible, matching the
                // validation, which skips the mode when hidden; otherwise an empty string is
                // stored.
                if (ComboBoxFACTORY_DATA_FACTORY_M1.Visible)
                    dataRow["FACTORY_M"] = ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue;
                else
                    dataRow["FACTORY_M"] = "";
                myFACTORY_DATA.FACTORY_DATATable.Rows.Add(dataRow);
                // The editor is cleared only after the row is added, so a rejected entry keeps its
                // fields for correction.
                FACTORY_DATAEditClear();
            }
        }
    }
}
