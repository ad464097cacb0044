/*
 * Builds the printed application form. After a chain of section checks passes, it fills a template
 * resource by string replacement with values from the form controls, the factory and product
 * tables, and the current kind code. It then writes the result as a .doc file in the temp folder
 * and opens it. A table with one row prints inline. A table with several rows prints 如附件 inline
 * and gets a separate section expanded from a row template, with a page break after a section only
 * when a later section follows. strAPPLY_KIND and the kind, update and module buttons set by the
 * open and kind handlers decide which boxes are ticked.
 */
namespace PCS1121
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class MainForm : System.Windows.Forms.Form
    {
        internal virtual System.Windows.Forms.TextBox TextBoxAPPLY_DATAEmail { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPLY_DATAFaxOfContact { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPLY_DATATelOfContact { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPLY_DATANameOfManager { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPLY_DATAAddressChinese { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPLY_DATANameChinese { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPLY_DATACompanyID { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxPRODUCT_DATAType { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxPRODUCT_DATAEName { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxPRODUCT_DATACName { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPROVE_CASEAFax { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPROVE_CASEAContactTel { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPROVE_CASEAContact { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPROVE_CASEApprvRsp { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxDESIGED_DATAAddressChinese { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPLY_DATANameOfContact { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPLY_NO { get; set; }
        internal virtual System.Windows.Forms.RadioButton RadioButtonModule6 { get; set; }
        internal virtual System.Windows.Forms.RadioButton RadioButtonModule5 { get; set; }
        internal virtual System.Windows.Forms.RadioButton RadioButtonModule4 { get; set; }
        internal virtual System.Windows.Forms.RadioButton RadioButtonModule3 { get; set; }
        internal virtual System.Windows.Forms.RadioButton RadioButtonModule2 { get; set; }
        internal virtual System.Windows.Forms.RadioButton RadioButtonModule1 { get; set; }
        internal virtual System.Windows.Forms.ComboBox ComboBoxTO_ORG { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxFACTVRE_CODE { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn CCC_Code { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn SERIAL_S { get; set; }
        internal virtual System.Windows.Forms.RadioButton RadioButtonModule7 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPLY_DATAManagerEmail { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAPPLY_DATANameEnglish { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn FACTORY_N { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn FACTORY_A { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn FACTORY_O { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn FACTORY_R { get; set; }
        #region "Data set"
        /// <summary>
        /// Factory rows for the print. The row count of FACTORY_DATATable chooses between inline,
        /// attachment-table and blank output.
        /// </summary>
        private ModuleDATA.FACTORY_DATA myFACTORY_DATA;

        /// <summary>
        /// Product data whose CCC code, serial, report, product kind and certificate tables are
        /// reached through thisCCC_CODE, thisSERIAL_DATA, thisREPORT_DATA, thisPROD_KIND and
        /// thisCERT_DATA.
        /// </summary>
        private ModuleDATA.PRODUCT_DATA myPRODUCT_DATA;

        #endregion
        #region "Function"
        /// <summary>
        /// 列印申請書
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        /// <remarks></remarks>
        private void 列印申請書ToolStripMenuItem_Click(System.Object sender, System.EventArgs e)
        {
            // The checks run in this fixed order, and the first one that returns false ends the
            // method before any text is built or any file is touched.
            if (!VerifyAPPLY_DATA())
                return;
            if (!VerifyAGENT_SALE())
                return;
            if (!VerifyAPPROVE_CASE())
                return;
            if (!VerifyCASECHANGE_DATA())
                return;
            if (!VerifyDESIGED_DATA())
                return;
            if (!VerifyPostponeRsp())
                return;
            if (!VerifyPROD_KIND())
                return;
            if (!VerifyFACTORY_DATA())
                return;
            if (!VerifyPRODUCT_DATA())
                return;
            if (!VerifyCCC_CODE())
                return;
            if (!VerifySERIAL_DATA())
                return;
            if (!VerifyTRANS_DATA_M())
                return;
            // Mark strings from the resources, used for every tick-box placeholder below.
            var strCheckedSymbol = PCS1121.My.Resources.Resources.CheckedSymbol;
            var strUncheckSymbol = PCS1121.My.Resources.Resources.UncheckSymbol;
            // Each flag is set when its table has more than one row. That table then prints 如附件
            // inline and gets its own expanded section further down.
            bool FACTORY_DATAShowTable = false;
            bool CCC_CODEShowTable = false;
            bool SERIAL_DATAShowTable = false;
            bool REPORT_DATAShowTable = false;
            // Text printed when the CCC code, serial or report table is empty.
            string NA = "空白";
            var FormLetter = new System.Text.StringBuilder();
            // The adapter is needed only for the English organisation name. It is disposed when
            // template filling ends, before the file is written.
            using (var Normal_Code = new TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter())
            {
                // The template holds #Name# tokens, and StringBuilder.Replace swaps every
                // occurrence, so a token used twice is filled twice. Replace returns the same
                // builder, so the reassignments to FormLetter keep the same instance.
                FormLetter.AppendLine(global::PCS1121.My.Resources.Resources.TBFPR1_1);
                // 受理機構代號
                if (ComboBoxTO_ORG.SelectedIndex != -1)
                {
                    // With no selection, both organisation names print blank. Otherwise the
                    // Chinese name comes from SelectedValue, and the English name comes from a
                    // lookup with "01" and the selected value wrapped in % wildcards.
                    FormLetter = FormLetter.Replace("#TO_ORGCName#", ModuleCommon.INIFileHelper.GetCharCodes(ComboBoxTO_ORG.SelectedValue));
                    var ENAME = Normal_Code.ScalarQueryENAME("01", "%" + ComboBoxTO_ORG.SelectedValue + "%");
                    ENAME = ModuleCommon.INIFileHelper.GetCharCodes(ENAME);
                    FormLetter = FormLetter.Replace("#TO_ORGEName#", ENAME);
                }
                else
                {
                    FormLetter = FormLetter.Replace("#TO_ORGCName#", "");
                    FormLetter = FormLetter.Replace("#TO_ORGEName#", "");
                }
                
                // 申請者
                FormLetter = FormLetter.Replace("#NameChinese#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxAPPLY_DATANameChinese.Text));
                // Each applicant field is copied from its text box as typed, untrimmed, through
                // GetCharCodes.
                FormLetter = FormLetter.Replace("#NameEnglish#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxAPPLY_DATANameEnglish.Text));
                FormLetter = FormLetter.Replace("#AddressChinese#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxAPPLY_DATAAddressChinese.Text));
                FormLetter = FormLetter.Replace("#CompanyID#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxAPPLY_DATACompanyID.Text));
                FormLetter = FormLetter.Replace("#NameOfManager#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxAPPLY_DATANameOfManager.Text));
                FormLetter = FormLetter.Replace("#ManagerEmail#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxAPPLY_DATAManagerEmail.Text));
                FormLetter = FormLetter.Replace("#Email#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxAPPLY_DATAEmail.Text));
                FormLetter = FormLetter.Replace("#NameOfContact#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxAPPLY_DATANameOfContact.Text));
                FormLetter = FormLetter.Replace("#TelOfContact#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxAPPLY_DATATelOfContact.Text));
                FormLetter = FormLetter.Replace("#FaxOfContact#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxAPPLY_DATAFaxOfContact.Text));
                
                // 工廠資料
                if (myFACTORY_DATA.FACTORY_DATATable.Rows.Count == 1)
                {
                    // Exactly one factory row: its columns go straight into the inline fields.
                    var Row = myFACTORY_DATA.FACTORY_DATATable.Rows[0];
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_N#", ModuleCommon.INIFileHelper.GetCharCodes(Row["FACTORY_N"]));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_A#", ModuleCommon.INIFileHelper.GetCharCodes(Row["FACTORY_A"]));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_O#", ModuleCommon.INIFileHelper.GetCharCodes(Row["FACTORY_O"]));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_L#", ModuleCommon.INIFileHelper.GetCharCodes(Row["FACTORY_L"]));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_R#", ModuleCommon.INIFileHelper.GetCharCodes(Row["FACTORY_R"]));
                }
                else if (myFACTORY_DATA.FACTORY_DATATable.Rows.Count > 1)
                {
                    // Several rows: the inline factory fields read 如附件, except FACTORY_L, which is
                    // left empty, and the rows go to the factory section below.
                    FACTORY_DATAShowTable = true;
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_I#", ModuleCommon.INIFileHelper.GetCharCodes("如附件"));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_N#", ModuleCommon.INIFileHelper.GetCharCodes("如附件"));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_A#", ModuleCommon.INIFileHelper.GetCharCodes("如附件"));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_O#", ModuleCommon.INIFileHelper.GetCharCodes("如附件"));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_L#", ModuleCommon.INIFileHelper.GetCharCodes(""));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_R#", ModuleCommon.INIFileHelper.GetCharCodes("如附件"));
                }
                else
                {
                    // No rows: every inline factory field prints empty.
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_I#", ModuleCommon.INIFileHelper.GetCharCodes(""));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_N#", ModuleCommon.INIFileHelper.GetCharCodes(""));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_A#", ModuleCommon.INIFileHelper.GetCharCodes(""));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_O#", ModuleCommon.INIFileHelper.GetCharCodes(""));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_L#", ModuleCommon.INIFileHelper.GetCharCodes(""));
                    FormLetter = FormLetter.Replace("#FACTORY_DATA_FACTORY_R#", ModuleCommon.INIFileHelper.GetCharCodes(""));
                }
                
                // 產品資料
                FormLetter = FormLetter.Replace("#PRODUCT_DATACName#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxPRODUCT_DATACName.Text));
                FormLetter = FormLetter.Replace("#PRODUCT_DATAEName#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxPRODUCT_DATAEName.Text));
                // The type text passes through wordsplit with 62 before encoding; the two name
                // fields above are inserted unchanged.
                var strPRODUCT_DATAType = wordsplit(62, TextBoxPRODUCT_DATAType.Text);
                FormLetter = FormLetter.Replace("#PRODUCT_DATAType#", ModuleCommon.INIFileHelper.GetCharCodes(strPRODUCT_DATAType));
                
                // CCC Code
                if (myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows.Count == 1)
                {
                    // CCC code, serial and report follow one rule: one row prints inline, several
                    // rows print 如附件 and set a section flag, and none prints NA.
                    var Row = myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows[0];
                    FormLetter = FormLetter.Replace("#CCC_Code#", ModuleCommon.INIFileHelper.GetCharCodes(Row["CCC_Code"]));
                }
                else if (myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows.Count > 1)
                {
                    CCC_CODEShowTable = true;
                    FormLetter = FormLetter.Replace("#CCC_Code#", ModuleCommon.INIFileHelper.GetCharCodes("如附件"));
                }
                else
                {
                    FormLetter = FormLetter.Replace("#CCC_Code#", ModuleCommon.INIFileHelper.GetCharCodes(NA));
                }
                
                // 產品型號
                if (myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Count == 1)
                {
                    var Row = myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows[0];
                    FormLetter = FormLetter.Replace("#SERIAL_S#", ModuleCommon.INIFileHelper.GetCharCodes(Row["SERIAL_S"]));
                }
                else if (myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Count > 1)
                {
                    SERIAL_DATAShowTable = true;
                    FormLetter = FormLetter.Replace("#SERIAL_S#", ModuleCommon.INIFileHelper.GetCharCodes("如附件"));
                }
                else
                {
                    FormLetter = FormLetter.Replace("#SERIAL_S#", ModuleCommon.INIFileHelper.GetCharCodes(NA));
                }
                
                // 驗證報告
                if (myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.Rows.Count == 1)
                {
                    // Report rows carry two columns, REPORT_L and REPORT_R, and both follow the
                    // same one, many or none choice.
                    var Row = myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.Rows[0];
                    FormLetter = FormLetter.Replace("#REPORT_L#", ModuleCommon.INIFileHelper.GetCharCodes(Row["REPORT_L"]));
                    FormLetter = FormLetter.Replace("#REPORT_R#", ModuleCommon.INIFileHelper.GetCharCodes(Row["REPORT_R"]));
                }
                else if (myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.Rows.Count > 1)
                {
                    REPORT_DATAShowTable = true;
                    FormLetter = FormLetter.Replace("#REPORT_L#", ModuleCommon.INIFileHelper.GetCharCodes("如附件"));
                    FormLetter = FormLetter.Replace("#REPORT_R#", ModuleCommon.INIFileHelper.GetCharCodes("如附件"));
                }
                else
                {
                    FormLetter = FormLetter.Replace("#REPORT_L#", ModuleCommon.INIFileHelper.GetCharCodes(NA));
                    FormLetter = FormLetter.Replace("#REPORT_R#", ModuleCommon.INIFileHelper.GetCharCodes(NA));
                }

                PrintModule = true;
                // Each #CModule1# to #CModule7# token gets the checked mark when its module radio
                // button is checked and the unchecked mark otherwise.
                if (RadioButtonModule1.Checked)
                    FormLetter = FormLetter.Replace("#CModule1#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#CModule1#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }
                if (PrintModule && RadioButtonModule2.Checked)
                    FormLetter = FormLetter.Replace("#CModule2#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#CModule2#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }
                if (PrintModule && RadioButtonModule3.Checked)
                    FormLetter = FormLetter.Replace("#CModule3#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#CModule3#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }
                if (PrintModule && RadioButtonModule4.Checked)
                    FormLetter = FormLetter.Replace("#CModule4#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#CModule4#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }
                if (PrintModule && RadioButtonModule5.Checked)
                    FormLetter = FormLetter.Replace("#CModule5#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#CModule5#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }
                if (PrintModule && RadioButtonModule6.Checked)
                    FormLetter = FormLetter.Replace("#CModule6#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#CModule6#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }

                if (PrintModule && RadioButtonModule7.Checked)
                    FormLetter = FormLetter.Replace("#CModule7#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#CModule7#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }
                
                // 申請種類
                if (strAPPLY_KIND.Equals("1"))
                    FormLetter = FormLetter.Replace("#Kind1#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#Kind1#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }
                // The FACTVRE_CODE text is printed for every kind, not only kind 1.
                FormLetter = FormLetter.Replace("#FACTVRE_CODE#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxFACTVRE_CODE.Text));
                
                // 申請新證或換／補證
                if (RadioButtonAPPLY_Update.Checked)
                    FormLetter = FormLetter.Replace("#APPLY_Update#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#APPLY_Update#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }
                // The application number from TextBoxAPPLY_NO is printed whatever the kind.
                FormLetter = FormLetter.Replace("#APPLY_NO#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxAPPLY_NO.Text));
                
                // 申請原因
                if (strAPPLY_KIND.Equals("2"))
                    FormLetter = FormLetter.Replace("#Kind2#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#Kind2#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }
                if (strAPPLY_KIND.Equals("3"))
                    FormLetter = FormLetter.Replace("#Kind3#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#Kind3#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }
                // Kind 4 also prints the designated address; every other kind blanks that field.
                if (strAPPLY_KIND.Equals("4"))
                {
                    FormLetter = FormLetter.Replace("#Kind4#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                    FormLetter = FormLetter.Replace("#DESIGED_DATAAddressChinese#", ModuleCommon.INIFileHelper.GetCharCodes(TextBoxDESIGED_DATAAddressChinese.Text));
                }
                else
                {
                    FormLetter = FormLetter.Replace("#Kind4#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                    FormLetter = FormLetter.Replace("#DESIGED_DATAAddressChinese#", ModuleCommon.INIFileHelper.GetCharCodes(""));
                }
                if (strAPPLY_KIND.Equals("6"))
                    FormLetter = FormLetter.Replace("#Kind6#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                else
                {
                    FormLetter = FormLetter.Replace("#Kind6#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                }
                // #KindOthers# takes the first match in this order: Kind5, Kind10, Kind7, Kind1
                // with IsKind8, Kind2 with IsKind8. Its label is that control's Text. For Kind2
                // with IsKind8 the label is the checkbox text, a colon and the Kind2 text. Using &
                // on two bools gives the same result as && here.
                if (RadioButtonKind5.Checked)
                {
                    FormLetter = FormLetter.Replace("#KindOthers#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                    FormLetter = FormLetter.Replace("#KindOthersName#", ModuleCommon.INIFileHelper.GetCharCodes(RadioButtonKind5.Text));
                }
                else if (RadioButtonKind10.Checked)
                {
                    FormLetter = FormLetter.Replace("#KindOthers#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                    FormLetter = FormLetter.Replace("#KindOthersName#", ModuleCommon.INIFileHelper.GetCharCodes(RadioButtonKind10.Text));
                }
                else if (RadioButtonKind7.Checked)
                {
                    FormLetter = FormLetter.Replace("#KindOthers#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                    FormLetter = FormLetter.Replace("#KindOthersName#", ModuleCommon.INIFileHelper.GetCharCodes(RadioButtonKind7.Text));
                }
                else if (RadioButtonKind1.Checked & CheckBoxIsKind8.Checked)
                {
                    FormLetter = FormLetter.Replace("#KindOthers#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                    FormLetter = FormLetter.Replace("#KindOthersName#", ModuleCommon.INIFileHelper.GetCharCodes(CheckBoxIsKind8.Text));
                }
                else if (RadioButtonKind2.Checked & CheckBoxIsKind8.Checked)
                {
                    FormLetter = FormLetter.Replace("#KindOthers#", ModuleCommon.INIFileHelper.GetCharCodes(strCheckedSymbol));
                    FormLetter = FormLetter.Replace("#KindOthersName#", ModuleCommon.INIFileHelper.GetCharCodes(CheckBoxIsKind8.Text + ":" + RadioButtonKind2.Text));
                }
                else
                {
                    // No match leaves the box unchecked and the label empty.
                    FormLetter = FormLetter.Replace("#KindOthers#", ModuleCommon.INIFileHelper.GetCharCodes(strUncheckSymbol));
                    FormLetter = FormLetter.Replace("#KindOthersName#", ModuleCommon.INIFileHelper.GetCharCodes(""));
                }
                
                // 拆換頁
                var strBreakPage = "<br clear=3Dall style=3D'page-break-before:always'>";
                
                // 工廠資料
                if (FACTORY_DATAShowTable)
                {
                    // Factory attachment: the row template is cut out of the section resource,
                    // repeated once per row with a number starting at 1, and put back.
                    var FACTORY_DATASectionTemplet = new System.Text.StringBuilder(global::PCS1121.My.Resources.Resources.FACTORY_DATASection);
                    var FinalFactory_DATATable = new System.Text.StringBuilder();
                    // The row template runs from the first ##Rows## to the end of the last one,
                    // markers included. For "A##Rows##<tr>X</tr>##Rows##B" the start is 1 and the
                    // length is 19 + 8 - 1 = 26, giving "##Rows##<tr>X</tr>##Rows##". A resource
                    // without the marker makes IndexOf return -1 and Substring throw, outside the
                    // try further down.
                    var OldFACTORY_DATARow = FACTORY_DATASectionTemplet.ToString().Substring(FACTORY_DATASectionTemplet.ToString().IndexOf("##Rows##"), FACTORY_DATASectionTemplet.ToString().LastIndexOf("##Rows##") + "##Rows##".Length - FACTORY_DATASectionTemplet.ToString().IndexOf("##Rows##"));
                    int I = 1;
                    foreach (System.Data.DataRow row1 in myFACTORY_DATA.FACTORY_DATATable.Rows)
                    {
                        var NewFACTORY_DATARow = new System.Text.StringBuilder();
                        NewFACTORY_DATARow.Append(OldFACTORY_DATARow);
                        NewFACTORY_DATARow = NewFACTORY_DATARow.Replace("FACTORY_DATA_FACTORY_I", I.ToString());
                        NewFACTORY_DATARow = NewFACTORY_DATARow.Replace("FACTORY_DATA_FACTORY_N", ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row1, "FACTORY_N"));
                        NewFACTORY_DATARow = NewFACTORY_DATARow.Replace("FACTORY_DATA_FACTORY_A", ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row1, "FACTORY_A"));
                        NewFACTORY_DATARow = NewFACTORY_DATARow.Replace("FACTORY_DATA_FACTORY_O", ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row1, "FACTORY_O"));
                        NewFACTORY_DATARow = NewFACTORY_DATARow.Replace("FACTORY_DATA_FACTORY_L", ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row1, "FACTORY_L"));
                        NewFACTORY_DATARow = NewFACTORY_DATARow.Replace("FACTORY_DATA_FACTORY_R", ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row1, "FACTORY_R"));
                        FinalFactory_DATATable.AppendLine(NewFACTORY_DATARow.ToString());
                        I += 1;
                    }
                    // The one template block is replaced by all generated rows. Each copy still
                    // carries its two markers, and the next line strips them.
                    FACTORY_DATASectionTemplet = FACTORY_DATASectionTemplet.Replace(OldFACTORY_DATARow, FinalFactory_DATATable.ToString());
                    FACTORY_DATASectionTemplet = FACTORY_DATASectionTemplet.Replace("##Rows##", "");

                    // Break after the factory section if a CCC table, product kinds, serial table,
                    // report table or certificates will follow; the approval section is not part
                    // of this test.
                    if (CCC_CODEShowTable | myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows.Count > 0 | SERIAL_DATAShowTable | REPORT_DATAShowTable | myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows.Count > 0)
                        FACTORY_DATASectionTemplet.AppendLine(strBreakPage);
                    // The whole section goes through GetCharCodes as one string in place of
                    // ##FACTORY_DATASection##; when the section is not shown, the token becomes
                    // empty.
                    FormLetter = FormLetter.Replace("##FACTORY_DATASection##", ModuleCommon.INIFileHelper.GetCharCodes(FACTORY_DATASectionTemplet.ToString()));
                }
                else
                {
                    FormLetter = FormLetter.Replace("##FACTORY_DATASection##", ModuleCommon.INIFileHelper.GetCharCodes(""));
                }

                // CCC Code
                if (CCC_CODEShowTable)
                {
                    // CCC attachment, built the same way as the factory section.
                    var CCC_CODESectionTemplet = new System.Text.StringBuilder(global::PCS1121.My.Resources.Resources.CCC_CODESection);
                    var FinalCCC_CODETable = new System.Text.StringBuilder();
                    var OldCCC_CODERow = CCC_CODESectionTemplet.ToString().Substring(CCC_CODESectionTemplet.ToString().IndexOf("##Rows##"), CCC_CODESectionTemplet.ToString().LastIndexOf("##Rows##") + "##Rows##".Length - CCC_CODESectionTemplet.ToString().IndexOf("##Rows##"));
                    int i = 1;
                    foreach (System.Data.DataRow row in myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows)
                    {
                        var NewCCC_CODERow = new System.Text.StringBuilder();
                        NewCCC_CODERow.Append(OldCCC_CODERow);
                        // Each code prints as its number, a period, four spaces and the value;
                        // e.g. the second row gives "2." followed by four spaces and its code.
                        NewCCC_CODERow = NewCCC_CODERow.Replace("CCC_Code", ModuleCommon.INIFileHelper.GetCharCodes(i.ToString() + ".    " + ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row, "CCC_Code")));
                        i += 1;
                        FinalCCC_CODETable.AppendLine(NewCCC_CODERow.ToString());
                    }
                    CCC_CODESectionTemplet = CCC_CODESectionTemplet.Replace(OldCCC_CODERow, FinalCCC_CODETable.ToString());
                    CCC_CODESectionTemplet = CCC_CODESectionTemplet.Replace("##Rows##", "");

                    // Break if product kinds, a serial table, a report table or certificates
                    // follow.
                    if (myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows.Count > 0 | SERIAL_DATAShowTable | REPORT_DATAShowTable | myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows.Count > 0)
                        CCC_CODESectionTemplet.AppendLine(strBreakPage);
                    FormLetter = FormLetter.Replace("##CCC_CODESection##", ModuleCommon.INIFileHelper.GetCharCodes(CCC_CODESectionTemplet.ToString()));
                }
                else
                {
                    FormLetter = FormLetter.Replace("##CCC_CODESection##", ModuleCommon.INIFileHelper.GetCharCodes(""));
                }
                
                // 類別別
                if (myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows.Count > 0)
                {
                    // Product kinds have no inline field. This section prints whenever there is at
                    // least one row, even a single one, and its rows are not numbered.
                    var PROD_KINDSectionTemplet = new System.Text.StringBuilder(global::PCS1121.My.Resources.Resources.PROD_KINDSection);
                    var FinalProd_KindTable = new System.Text.StringBuilder();
                    var OldProd_KindRow = PROD_KINDSectionTemplet.ToString().Substring(PROD_KINDSectionTemplet.ToString().IndexOf("##Rows##"), PROD_KINDSectionTemplet.ToString().LastIndexOf("##Rows##") + "##Rows##".Length - PROD_KINDSectionTemplet.ToString().IndexOf("##Rows##"));
                    foreach (System.Data.DataRow row in myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows)
                    {
                        var NewProd_KindRow = new System.Text.StringBuilder();
                        NewProd_KindRow.Append(OldProd_KindRow);
                        NewProd_KindRow = NewProd_KindRow.Replace("PROD_Kind", ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row, "PROD_Kind"));
                        FinalProd_KindTable.AppendLine(NewProd_KindRow.ToString());
                    }
                    PROD_KINDSectionTemplet = PROD_KINDSectionTemplet.Replace(OldProd_KindRow, FinalProd_KindTable.ToString());
                    PROD_KINDSectionTemplet = PROD_KINDSectionTemplet.Replace("##Rows##", "");
                    // Break if a serial table, a report table or certificates follow.
                    if (SERIAL_DATAShowTable | REPORT_DATAShowTable | myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows.Count > 0)
                        PROD_KINDSectionTemplet.AppendLine(strBreakPage);
                    FormLetter = FormLetter.Replace("##PROD_KINDSection##", ModuleCommon.INIFileHelper.GetCharCodes(PROD_KINDSectionTemplet.ToString()));
                }
                else
                {
                    FormLetter = FormLetter.Replace("##PROD_KINDSection##", ModuleCommon.INIFileHelper.GetCharCodes(""));
                }
                
                // 產品型號
                if (SERIAL_DATAShowTable)
                {
                    // Serial attachment, numbered like the CCC section.
                    var SERIAL_DATASectionTemplet = new System.Text.StringBuilder(global::PCS1121.My.Resources.Resources.SERIAL_DATASection);
                    var FinalSERIAL_DATATable = new System.Text.StringBuilder();
                    var OldSERIAL_DATARow = SERIAL_DATASectionTemplet.ToString().Substring(SERIAL_DATASectionTemplet.ToString().IndexOf("##Rows##"), SERIAL_DATASectionTemplet.ToString().LastIndexOf("##Rows##") + "##Rows##".Length - SERIAL_DATASectionTemplet.ToString().IndexOf("##Rows##"));
                    int i = 1;
                    foreach (System.Data.DataRow row in myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows)
                    {
                        var NewSERIAL_DATARow = new System.Text.StringBuilder();
                        NewSERIAL_DATARow.Append(OldSERIAL_DATARow);
                        NewSERIAL_DATARow = NewSERIAL_DATARow.Replace("SERIAL_S", ModuleCommon.INIFileHelper.GetCharCodes(i.ToString() + ".    " + ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row, "SERIAL_S")));
                        i += 1;
                        FinalSERIAL_DATATable.AppendLine(NewSERIAL_DATARow.ToString());
                    }
                    SERIAL_DATASectionTemplet = SERIAL_DATASectionTemplet.Replace(OldSERIAL_DATARow, FinalSERIAL_DATATable.ToString());
                    SERIAL_DATASectionTemplet = SERIAL_DATASectionTemplet.Replace("##Rows##", "");
                    // Break if a report table or certificates follow.
                    if (REPORT_DATAShowTable | myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows.Count > 0)
                        SERIAL_DATASectionTemplet.AppendLine(strBreakPage);
                    FormLetter = FormLetter.Replace("##SERIAL_DATASection##", ModuleCommon.INIFileHelper.GetCharCodes(SERIAL_DATASectionTemplet.ToString()));
                }
                else
                {
                    FormLetter = FormLetter.Replace("##SERIAL_DATASection##", ModuleCommon.INIFileHelper.GetCharCodes(""));
                }
                
                // 驗證報告
                if (REPORT_DATAShowTable)
                {
                    // Report attachment with two unnumbered columns per row.
                    var REPORT_DATASectionTemplet = new System.Text.StringBuilder(global::PCS1121.My.Resources.Resources.REPORT_DATASection);
                    var FinalREPORT_DATATable = new System.Text.StringBuilder();
                    var OldREPORT_DATARow = REPORT_DATASectionTemplet.ToString().Substring(REPORT_DATASectionTemplet.ToString().IndexOf("##Rows##"), REPORT_DATASectionTemplet.ToString().LastIndexOf("##Rows##") + "##Rows##".Length - REPORT_DATASectionTemplet.ToString().IndexOf("##Rows##"));
                    foreach (System.Data.DataRow row in myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.Rows)
                    {
                        var NewREPORT_DATARow = new System.Text.StringBuilder();
                        NewREPORT_DATARow.Append(OldREPORT_DATARow);
                        NewREPORT_DATARow = NewREPORT_DATARow.Replace("REPORT_L", ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row, "REPORT_L"));
                        NewREPORT_DATARow = NewREPORT_DATARow.Replace("REPORT_R", ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row, "REPORT_R"));
                        FinalREPORT_DATATable.AppendLine(NewREPORT_DATARow.ToString());
                    }
                    REPORT_DATASectionTemplet = REPORT_DATASectionTemplet.Replace(OldREPORT_DATARow, FinalREPORT_DATATable.ToString());
                    REPORT_DATASectionTemplet = REPORT_DATASectionTemplet.Replace("##Rows##", "");
                    // Break only when certificates follow.
                    if (myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows.Count > 0)
                        REPORT_DATASectionTemplet.AppendLine(strBreakPage);
                    FormLetter = FormLetter.Replace("##REPORT_DATASection##", ModuleCommon.INIFileHelper.GetCharCodes(REPORT_DATASectionTemplet.ToString()));
                }
                else
                {
                    FormLetter = FormLetter.Replace("##REPORT_DATASection##", ModuleCommon.INIFileHelper.GetCharCodes(""));
                }
                
                // 原驗證登錄證書號碼
                if (myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows.Count > 0)
                {
                    // Certificates, like product kinds, print as a section whenever any row
                    // exists. This is the last table section, so it never takes a break itself.
                    var CERT_DATASectionTemplet = new System.Text.StringBuilder(global::PCS1121.My.Resources.Resources.CERT_DATASection);
                    var FinalCERT_DATATable = new System.Text.StringBuilder();
                    var OldCERT_DATARow = CERT_DATASectionTemplet.ToString().Substring(CERT_DATASectionTemplet.ToString().IndexOf("##Rows##"), CERT_DATASectionTemplet.ToString().LastIndexOf("##Rows##") + "##Rows##".Length - CERT_DATASectionTemplet.ToString().IndexOf("##Rows##"));
                    foreach (System.Data.DataRow row in myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows)
                    {
                        var NewCERT_DATARow = new System.Text.StringBuilder();
                        NewCERT_DATARow.Append(OldCERT_DATARow);
                        NewCERT_DATARow = NewCERT_DATARow.Replace("CERT_T", ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row, "CERT_T"));
                        NewCERT_DATARow = NewCERT_DATARow.Replace("CERT_N", ModuleCommon.INIFileHelper.GetCharByDataRowCodes(row, "CERT_N"));
                        FinalCERT_DATATable.AppendLine(NewCERT_DATARow.ToString());
                    }
                    CERT_DATASectionTemplet = CERT_DATASectionTemplet.Replace(OldCERT_DATARow, FinalCERT_DATATable.ToString());
                    CERT_DATASectionTemplet = CERT_DATASectionTemplet.Replace("##Rows##", "");
                    FormLetter = FormLetter.Replace("##CERT_DATASection##", ModuleCommon.INIFileHelper.GetCharCodes(CERT_DATASectionTemplet.ToString()));
                }
                else
                {
                    FormLetter = FormLetter.Replace("##CERT_DATASection##", ModuleCommon.INIFileHelper.GetCharCodes(""));
                }
                
                // The approval section prints only when RadioButtonKind7 is checked. Its fields
                // are trimmed, and the reason's Environment.NewLine breaks become <br/> so they
                // show as line breaks in the markup; encoding is applied once to the whole
                // section.
                if (RadioButtonKind7.Checked)
                {
                    var APPROVE_CASE = new System.Text.StringBuilder(global::PCS1121.My.Resources.Resources.APPROVE_CASE);
                    APPROVE_CASE = APPROVE_CASE.Replace("##APPROVE_CASE_Reason##", TextBoxAPPROVE_CASEApprvRsp.Text.Trim().Replace(System.Environment.NewLine, "<br/>"));
                    APPROVE_CASE = APPROVE_CASE.Replace("##APPROVE_CASE_Contact##", TextBoxAPPROVE_CASEAContact.Text.Trim());
                    APPROVE_CASE = APPROVE_CASE.Replace("##APPROVE_CASE_ContactTel##", TextBoxAPPROVE_CASEAContactTel.Text.Trim());
                    APPROVE_CASE = APPROVE_CASE.Replace("##APPROVE_CASE_Fax##", TextBoxAPPROVE_CASEAFax.Text.Trim());
                    FormLetter = FormLetter.Replace("##APPROVE_CASESection##", ModuleCommon.INIFileHelper.GetCharCodes(APPROVE_CASE.ToString()));
                }
                else
                {
                    FormLetter = FormLetter.Replace("##APPROVE_CASESection##", ModuleCommon.INIFileHelper.GetCharCodes(""));
                }
            }
            string basedir;
            // GetTempFileName creates an empty temp file to find the temp folder. The file is
            // deleted at once and only its folder is kept.
            basedir = My.MyProject.Computer.FileSystem.GetTempFileName();
            System.IO.File.Delete(basedir);
            basedir = System.IO.Path.GetDirectoryName(basedir);
            try
            {
                // The output always uses the same name in that folder, so each print replaces the
                // previous file.
                if (System.IO.File.Exists(basedir + @"\驗證登錄申請書.doc"))
                    System.IO.File.Delete(basedir + @"\驗證登錄申請書.doc");
                // WriteAllText writes UTF-8 by default. Process.Start on the path hands the file
                // to whatever program the shell associates with .doc.
                System.IO.File.WriteAllText(basedir + @"\驗證登錄申請書.doc", FormLetter.ToString());
                System.Diagnostics.Process.Start(basedir + @"\驗證登錄申請書.doc");
            }
            catch (System.Exception)
            {
                // Any failure in deleting, writing or opening shows one generic error box, and the
                // exception details are dropped.
                System.Windows.Forms.MessageBox.Show("發生錯誤!!!", "發生錯誤!!!", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand);
            }
        }
        #endregion
    }
}
