/*
 * Drives the factory and certificate part of the application form: which labels, code lists and
 * fields show depend on a module code chosen in a combo box or typed into its text box, or on the
 * module radio buttons. The combo box handler and the text box handler apply the same three-way
 * branch, so that either input leads to the same layout. Clicking the main tabs refreshes captions
 * and layout, and can seed an empty factory table with a row copied from the applicant fields. The
 * file also holds an ID-number checksum check, a link that opens an import template, and a helper
 * that inserts "<br>" line breaks by byte count.
 */
namespace PCS1121
{
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Diagnostics;
    using System.Drawing;
    using System.Windows.Forms;

    public partial class MainForm : System.Windows.Forms.Form
    {
        /// <summary>
        /// Applies the layout for the selected module code: "3" and "4" load the GetFACTORY1 list,
        /// "6" loads GetFACTORY2 and relabels the fields, and any other code loads code kind "02".
        /// </summary>
        private void ComboBoxFACTORY_DATA_FACTORY_M1_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            try
            {
                // With no selection, SelectedValue is null, so ToString throws and the catch below
                // clears both controls.
                this.TextBoxFACTORY_DATA_FACTORY_M1.Text = this.ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue.ToString();
                // Labels and country controls are reset to their defaults first, so each branch
                // only sets what differs from them.
                this.Label28.Text = "品管證書機構";
                this.Label97.Text = "品管機構國別";
                this.Label29.Text = "品管證書編號";
                this.Label30.Text = "有效期限";
                this.Label97.Visible = true;
                this.TextBoxFACTORY_DATA_FACTORY_S1.Visible = true;
                this.ComboBoxFACTORY_DATA_FACTORY_S1.Visible = true;

                // The non-short-circuit | evaluates both comparisons, and both are safe to
                // evaluate, so it behaves like ||.
                if (this.ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue.ToString() == "3" |
                    this.ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue.ToString() == "4")
                {
                    this.Label28.Text = "品管證書核發機構";
                    PCS1121.TBFPDBDataSet.Normal_CodeDataTable dataTable;
                    PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter normal_CodeTableAdapter;

                    normal_CodeTableAdapter = new PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter();
                    dataTable = normal_CodeTableAdapter.GetFACTORY1();

                    this.ComboBoxFACTORY_DATA_FACTORY_O1.DataSource = dataTable;
                    // A new DataSource can select its first item, so SelectedIndex -1 leaves the
                    // organization unchosen until the user picks one.
                    this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;
                }
                else if (this.ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue.ToString() == "6")
                {
                    this.Label28.Text = "工廠檢查機構";
                    this.Label97.Text = "工廠檢查機構國別";
                    this.Label29.Text = "工廠檢查報告編號";
                    this.Label30.Text = "工檢報告簽發日期";
                    PCS1121.TBFPDBDataSet.Normal_CodeDataTable dataTable;
                    PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter normal_CodeTableAdapter;

                    normal_CodeTableAdapter = new PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter();
                    dataTable = normal_CodeTableAdapter.GetFACTORY2();

                    this.ComboBoxFACTORY_DATA_FACTORY_O1.DataSource = dataTable;
                    this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;

                    // Code "6" hides the country label and its text box and combo box, which the
                    // later codes show again.
                    this.Label97.Visible = false;
                    this.TextBoxFACTORY_DATA_FACTORY_S1.Visible = false;
                    this.ComboBoxFACTORY_DATA_FACTORY_S1.Visible = false;
                }
                else
                {
                    this.Label28.Text = "品管驗證機構";
                    PCS1121.TBFPDBDataSet.Normal_CodeDataTable dataTable;
                    PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter normal_CodeTableAdapter;

                    normal_CodeTableAdapter = new PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter();
                    dataTable = normal_CodeTableAdapter.GetDataByCode_Kind("02");

                    this.ComboBoxFACTORY_DATA_FACTORY_O1.DataSource = dataTable;
                    this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;
                }
            }
            catch (System.Exception)
            {
                // Any failure, such as no selection or a failed query, leaves the module text box
                // empty and the combo box unselected.
                this.TextBoxFACTORY_DATA_FACTORY_M1.Text = "";
                this.ComboBoxFACTORY_DATA_FACTORY_M1.SelectedIndex = -1;
            }
        }

        /// <summary>
        /// Keeps the combo box in step with typed text and then applies the same layout branch as
        /// the combo box handler, but tests the trimmed text rather than SelectedValue.
        /// </summary>
        private void TextBoxFACTORY_DATA_FACTORY_M1_TextChanged(object sender, System.EventArgs e)
        {
            // Blank or whitespace-only text does nothing, so clearing the box keeps the current
            // layout.
            if (!string.IsNullOrEmpty(this.TextBoxFACTORY_DATA_FACTORY_M1.Text.Trim()))
            {
                try
                {
                    // The trimmed text is used both for the selection and for every comparison
                    // below, so " 6 " behaves like "6".
                    this.ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue = this.TextBoxFACTORY_DATA_FACTORY_M1.Text.Trim();
                    this.Label28.Text = "品管證書機構";
                    this.Label97.Text = "品管機構國別";
                    this.Label29.Text = "品管證書編號";
                    this.Label30.Text = "有效期限";
                    this.Label97.Visible = true;
                    this.TextBoxFACTORY_DATA_FACTORY_S1.Visible = true;
                    this.ComboBoxFACTORY_DATA_FACTORY_S1.Visible = true;

                    if (this.TextBoxFACTORY_DATA_FACTORY_M1.Text.Trim() == "3" |
                        this.TextBoxFACTORY_DATA_FACTORY_M1.Text.Trim() == "4")
                    {
                        this.Label28.Text = "品管證書核發機構";
                        PCS1121.TBFPDBDataSet.Normal_CodeDataTable dataTable;
                        PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter normal_CodeTableAdapter;

                        normal_CodeTableAdapter = new PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter();
                        dataTable = normal_CodeTableAdapter.GetFACTORY1();

                        this.ComboBoxFACTORY_DATA_FACTORY_O1.DataSource = dataTable;
                        this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;
                    }
                    else if (this.TextBoxFACTORY_DATA_FACTORY_M1.Text.Trim() == "6")
                    {
                        this.Label28.Text = "工廠檢查機構";
                        this.Label97.Text = "工廠檢查機構國別";
                        this.Label29.Text = "工廠檢查報告編號";
                        this.Label30.Text = "工檢報告簽發日期";
                        PCS1121.TBFPDBDataSet.Normal_CodeDataTable dataTable;
                        PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter normal_CodeTableAdapter;

                        normal_CodeTableAdapter = new PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter();
                        dataTable = normal_CodeTableAdapter.GetFACTORY2();

                        this.ComboBoxFACTORY_DATA_FACTORY_O1.DataSource = dataTable;
                        this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;

                        this.Label97.Visible = false;
                        this.TextBoxFACTORY_DATA_FACTORY_S1.Visible = false;
                        this.ComboBoxFACTORY_DATA_FACTORY_S1.Visible = false;
                    }
                    else
                    {
                        this.Label28.Text = "品管驗證機構";
                        PCS1121.TBFPDBDataSet.Normal_CodeDataTable dataTable;
                        PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter normal_CodeTableAdapter;

                        normal_CodeTableAdapter = new PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter();
                        dataTable = normal_CodeTableAdapter.GetDataByCode_Kind("02");

                        this.ComboBoxFACTORY_DATA_FACTORY_O1.DataSource = dataTable;
                        this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;
                    }
                }
                catch (System.Exception)
                {
                    this.TextBoxFACTORY_DATA_FACTORY_M1.Text = "";
                    this.ComboBoxFACTORY_DATA_FACTORY_M1.SelectedIndex = -1;
                }
            }
        }

        /// <summary>
        /// The Disposed and Load handlers are attached in code, and the fields below are set before
        /// InitializeComponent, so they already hold these values while it runs.
        /// </summary>
        public MainForm()
            : base()
        {
            this.Disposed += new EventHandler(this.MainForm_Disposed);
            this.Load += new EventHandler(this.MainForm_Load);

            // The mask has 11 "A" positions separated by dots and a dash.
            this.cccCodeMark = "....-";
            this.maskTextBoxFormat = "AAAA.AA.AA.AA.A-A";

            this.strAPPLY_KIND = "";
            this.PrintModule = false;

            this.InitializeComponent();
        }

        //Module檢測 
        private void RadioButtonModule7_CheckedChanged(object sender, System.EventArgs e)
        {
            // The module-code label, text box and combo box are shown only while
            // RadioButtonModule7 is checked.
            if (this.RadioButtonModule7.Checked)
            {
                this.Label92.Visible = true;
                this.TextBoxFACTORY_DATA_FACTORY_M1.Visible = true;
                this.ComboBoxFACTORY_DATA_FACTORY_M1.Visible = true;
            }
            else
            {
                this.Label92.Visible = false;
                this.TextBoxFACTORY_DATA_FACTORY_M1.Visible = false;
                this.ComboBoxFACTORY_DATA_FACTORY_M1.Visible = false;
            }
        }

        private void APPLY_DATATabControl_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            // The English product name box is reset to white on every tab change, so the cyan
            // highlight never outlasts the conditions below.
            this.TextBoxPRODUCT_DATAEName.BackColor = Color.White;
            if (this.APPLY_DATATabControl.SelectedIndex == 1)
            {
                if (this.RadioButtonModule3.Checked | this.RadioButtonModule4.Checked)
                {
                    // The test is exact and case-sensitive after trimming, so "tw" still gets the
                    // highlight.
                    if (!this.TextBoxFACTORY_DATA_FACTORY_S1.Text.Trim().Equals("TW")) 
                        this.TextBoxPRODUCT_DATAEName.BackColor = Color.Cyan;
                }
            }
        }

        // 依上頁頁籤決定MainTab上的頁籤名稱
        private void MainTabControl_MouseClick(object sender, System.Windows.Forms.MouseEventArgs e)
        {
            // Chooses captions by the name of the selected tab, so renaming a tab page breaks the
            // match without any error.
            if (this.MainTabControl.SelectedTab.Name == "TabPageAPPLY_NO")
            {
                // RadioButtonKind10 switches the group caption between two wordings.
                this.GroupBox1.Text = this.RadioButtonKind10.Checked ? "證書名義人資料" : "申請人資料";
            }
            else if (this.MainTabControl.SelectedTab.Name == "TabPageAGENT_SALE")
            {
                this.Label80.Text = this.RadioButtonKind10.Checked ? "銷售者名稱" : "營業所名稱";
            }
            else if (this.MainTabControl.SelectedTab.Name == "TabPageAPPLY_DATA")
            {
                bool bFlag;
                // The certificate controls below are hidden when RadioButtonModule2 is checked and
                // shown otherwise.
                bFlag = !this.RadioButtonModule2.Checked;

                this.Label28.Visible = bFlag;
                this.TextBoxFACTORY_DATA_FACTORY_O1.Visible = bFlag;
                this.ComboBoxFACTORY_DATA_FACTORY_O1.Visible = bFlag;
                this.Label90.Visible = bFlag;
                this.Label91.Visible = bFlag;
                this.Label97.Visible = bFlag;
                this.TextBoxFACTORY_DATA_FACTORY_S1.Visible = bFlag;
                this.ComboBoxFACTORY_DATA_FACTORY_S1.Visible = bFlag;
                this.Label29.Visible = bFlag;
                this.TextBoxFACTORY_DATA_FACTORY_R1.Visible = bFlag;
                this.Label30.Visible = bFlag;
                this.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Visible = bFlag;
                this.DateTimePickerFACTORY_DATA_FACTORY_C1.Visible = bFlag;


                // As in the module handlers, the defaults and the "02" list are applied first, and
                // the module 3/4 and module 6 branches then override them.
                this.Label28.Text = "品管證書機構";
                this.Label97.Text = "品管機構國別";
                this.Label29.Text = "品管證書編號";
                this.Label30.Text = "有效期限";

                PCS1121.TBFPDBDataSet.Normal_CodeDataTable dataTable;
                PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter normal_CodeTableAdapter;

                normal_CodeTableAdapter = new PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter();
                dataTable = normal_CodeTableAdapter.GetDataByCode_Kind("02");

                this.ComboBoxFACTORY_DATA_FACTORY_O1.DataSource = dataTable;
                this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;

                this.Label97.Visible = true;
                this.TextBoxFACTORY_DATA_FACTORY_S1.Visible = true;
                this.ComboBoxFACTORY_DATA_FACTORY_S1.Visible = true;
                if (this.RadioButtonModule3.Checked | this.RadioButtonModule4.Checked)
                {
                    this.Label28.Text = "品管證書核發機構";
                    normal_CodeTableAdapter = new PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter();

                    dataTable = normal_CodeTableAdapter.GetFACTORY1();

                    this.ComboBoxFACTORY_DATA_FACTORY_O1.DataSource = dataTable;
                    this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;
                }
                else if (this.RadioButtonModule6.Checked)
                {
                    this.Label28.Text = "工廠檢查機構";
                    this.Label97.Text = "工廠檢查機構國別";
                    this.Label29.Text = "工廠檢查報告編號";
                    this.Label30.Text = "工檢報告簽發日期";

                    normal_CodeTableAdapter = new PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter();

                    dataTable = normal_CodeTableAdapter.GetFACTORY2();

                    this.ComboBoxFACTORY_DATA_FACTORY_O1.DataSource = dataTable;
                    this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;

                    this.Label97.Visible = false;
                    this.TextBoxFACTORY_DATA_FACTORY_S1.Visible = false;
                    this.ComboBoxFACTORY_DATA_FACTORY_S1.Visible = false;
                }

                // A factory row is offered only when a company ID is entered and the factory table
                // has no rows, so the prompt stops appearing once any row exists.
                if (!string.IsNullOrEmpty(this.TextBoxAPPLY_DATACompanyID.Text.Trim()))
                {
                    if (!(this.myFACTORY_DATA.FACTORY_DATATable.Rows.Count > 0))
                    {
                        if (MessageBox.Show("是否要在生產廠場新增一筆申請人基本資料(Y/N)", "生產廠場新增!!", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) == DialogResult.Yes)
                        {
                            System.Data.DataRow newFactoryRow;
                            newFactoryRow = this.myFACTORY_DATA.FACTORY_DATATable.NewRow();

                            // The row gets a new GUID string as its key, like the other grids'
                            // rows.
                            newFactoryRow["FACTORY_UNID"] = System.Guid.NewGuid().ToString();

                            // Only the address, the Chinese and English names and the company ID
                            // are copied from the applicant fields. The others start as empty
                            // strings, and the date column as DBNull.
                            newFactoryRow["FACTORY_A"] = this.TextBoxAPPLY_DATAAddressChinese.Text;
                            newFactoryRow["FACTORY_P"] = "";
                            newFactoryRow["FACTORY_C"] = "";
                            newFactoryRow["FACTORY_C_DateTime"] = DBNull.Value;
                            newFactoryRow["FACTORY_D"] = "";
                            newFactoryRow["FACTORY_S"] = "";
                            newFactoryRow["FACTORY_N"] = this.TextBoxAPPLY_DATANameChinese.Text;
                            newFactoryRow["FACTORY_E"] = this.TextBoxAPPLY_DATANameEnglish.Text;
                            newFactoryRow["FACTORY_O"] = "";
                            newFactoryRow["FACTORY_L"] = "";
                            newFactoryRow["FACTORY_R"] = "";
                            newFactoryRow["FACTORY_U"] = this.TextBoxAPPLY_DATACompanyID.Text;
                            newFactoryRow["FACTORY_M"] = "";

                            this.myFACTORY_DATA.FACTORY_DATATable.Rows.Add(newFactoryRow);
                        }
                    }
                }
            }
        }

        private void RadioButton1_CheckedChanged(object sender, System.EventArgs e)
        {
            // MAINTABS is checked first because the handler can fire before the list of tab pages
            // has been filled.
            if (this.MAINTABS == null)
                return;

            RadioButton rb;
            rb = (RadioButton)sender;
            // CheckedChanged also fires on the button being unchecked, and only the checked button
            // rebuilds the tabs.
            if (rb.Checked)
            {
                // The tab control is emptied and refilled from MAINTABS with only the three named
                // pages, in their MAINTABS order. Any other name is left out.
                this.MainTabControl.TabPages.Clear();

                foreach (TabPage adrTabPage in this.MAINTABS)
                {
                    switch (adrTabPage.Name)
                    {
                        case "TabPageAPPLY_KIND" // 申請類別
                            :
                            {
                                this.MainTabControl.TabPages.Add(adrTabPage);

                                break;
                            }
                        case "TabPageAPPLY_NO" // 申請人
                            :
                            {
                                this.MainTabControl.TabPages.Add(adrTabPage);

                                break;
                            }
                        case "TabPageTRANS_DATA_M" // 證書轉換
                            :
                            {
                                this.MainTabControl.TabPages.Add(adrTabPage);

                                break;
                            }
                    }
                }


                // The apply kind is set to "5", the second kind group is disabled, and the module
                // group is hidden.
                this.strAPPLY_KIND = "5";
                this.GroupBoxkind2.Enabled = false;
                this.GroupBoxModule.Visible = false;
                this.PrintModule = false;

                // The attachment grid is rebound after strAPPLY_KIND changes.
                this.BindDataGridViewAttach_File();
            }
        }

        /// <summary>
        /// Returns true when s begins with a letter, has digits in positions 2 to 10, has "1" or
        /// "2" in position 2, and its weighted sum is a multiple of 10. Characters after the tenth
        /// are not checked.
        /// </summary>
        private bool checkIdNumber(string s)
        {
            string strLetter;
            object[] byMapping;
            object[] intRule;
            int i1;
            int i2;
            int i3;
            byte a;

            strLetter = "ABCDEFGHIJKLMNOPQRSTUVWXYZ";
            byMapping = new object[] { 10, 11, 12, 13, 14, 15, 16, 17, 34, 18, 19, 20, 21, 22, 35, 23, 24, 25, 26, 27, 28, 29, 32, 30, 31, 33 };
            intRule = new object[] { 1, 9, 8, 7, 6, 5, 4, 3, 2, 1, 1 };
            // The letter's 1-based position in A to Z selects a table entry, and 0 means the first
            // character is not a letter.
            a = System.Convert.ToByte(Strings.InStr(strLetter, Strings.UCase(Strings.Left(s, 1)), Microsoft.VisualBasic.CompareMethod.Binary));
            if (a <= 0)
                return false;
            if (Strings.Len(s) < 10)
                return false;

            // Each of positions 2 to 10 must have a character code from 48 to 57, the digits "0"
            // to "9".
            for (i1 = 2; i1 <= 10; i1++)
            {
                if (!(Strings.Asc(Strings.Mid(s, i1, 1)) >= 48 & Strings.Asc(Strings.Mid(s, i1, 1)) <= 57))
                    return false;
            }

            if (Strings.Mid(s, 2, 1) != "1" & Strings.Mid(s, 2, 1) != "2")
                return false;

            // The two-digit table entry is split into its digits, which get weights 1 and 9. For
            // example, entry 10 gives 1*1 + 0*9 = 1.
            i1 = Convert.ToInt32(Strings.Mid(Convert.ToString(byMapping[(a - 1)]), 1, 1));
            i2 = Convert.ToInt32(Strings.Mid(Convert.ToString(byMapping[(a - 1)]), 2, 1));
            i3 = Convert.ToInt32((i1 * ((int)intRule[0])) + (i2 * ((int)intRule[1])));

            for (i1 = 2; i1 <= 10; i1++)
            {
                // Position i1 of s is weighted by intRule[i1], so positions 2 to 10 get weights 8
                // down to 1, and then 1.
                i3 = Convert.ToInt32(Operators.AddObject(i3, Operators.MultiplyObject(Strings.Mid(s, i1, 1), ((int)intRule[i1]))));
            }

            if (i3 % 10 == 0)
                return true;

            return false;
        }

        private void LinkLabel1_LinkClicked(object sender, System.Windows.Forms.LinkLabelLinkClickedEventArgs e)
        {
            // The path is relative, so it is resolved against the current working directory and
            // opened with the program associated with .xls files.
            Process.Start(@"PCS1121\系列型號匯入格式.xls");
        }
        
        //斷行
        public string wordsplit(int Line_num, string input)
        {
            //每Line_num個位元組換行
            string output = "";
            string[] values;

            string word;//1行Line_num個位元組

            // Splits the input on "<br>" and, within each piece, inserts "<br>" wherever the text
            // since the last break reaches Line_num bytes in Encoding.Default. Each piece then
            // gets a trailing "<br>", including the last one.
            values = Strings.Split(input, "<br>", -1, Microsoft.VisualBasic.CompareMethod.Binary);
            int i1;
            for (i1 = 0; i1 <= values.Length - 1; i1++)
            {
                int start;
                int chg;
                int j1;
                //i1:原本的行

                start = 1;
                chg = 0;  //換行次數

                string rst;
                rst = values[i1];

                // The first loop always runs j1 from 1 to 48, whatever the length of the piece.
                // The second loop continues from 49 up to the piece's length.
                for (j1 = 1; j1 <= 48; j1++)
                {
                    word = Strings.Mid(values[i1], start, j1 - start + 1);

                    if (System.Text.Encoding.Default.GetBytes(word).Length >= Line_num)
                    {
                        // The offset chg * 4 accounts for the four characters of each "<br>"
                        // inserted so far. For example, with Line_num 4, "abcdef" reaches 4 bytes
                        // at j1 4 and becomes "abcd<br>ef".
                        rst = rst.Insert(j1 + (chg * 4), "<br>");  //斷行(插入換行)
                        chg = chg + 1;  //換行次數增加
                        // Counting restarts right after the break, so the next check measures only
                        // the characters that follow it.
                        start = 1 + j1;  //換行位置
                    }
                }

                int max;
                max = values[i1].Length;
                for (j1 = 49; j1 <= max; j1++)
                {
                    word = Strings.Mid(values[i1], start, j1 - start + 1);
                    if (System.Text.Encoding.Default.GetBytes(word).Length >= Line_num)
                    {
                        rst = rst.Insert(j1 + (chg * 4), "<br>");  //斷行(插入換行)
                        chg = chg + 1;  //換行次數增加
                        start = j1 + 1; //換行位置
                    }
                }

                // Each processed piece is followed by "<br>", so "ab" with a large Line_num
                // returns "ab<br>".
                output = output + rst + "<br>";
            }

            return output;
        }
    }
}
