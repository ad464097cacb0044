/*
 * Part of the main form: fields for the per-kind data sets, handlers that make the form behave on
 * Mono as it does on Windows, and the readers and writers for the .pcs file sections that belong
 * to only some application kinds. Each Read or Write method first tests strAPPLY_KIND and returns
 * at once for other kinds, so ReadAPPLY_KIND must have set that field before any of them runs.
 * List sections are stored as a count key plus keys numbered from 1; a reader clears its table,
 * then builds one row per index with a freshly generated GUID as UNID. A writer skips a section
 * whose table is empty, and ReadKey turns an absent key into "".
 */
using System;
using System.Data;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using PCS1121.ModuleDATA;

namespace PCS1121
{
    public partial class MainForm : Form
    {
        #region "Data set"
        /// <summary>
        /// Supplies the Ver value that WriteAPPLY_KIND writes to the Version section on every save.
        /// </summary>
        private APPLY_KIND myAPPLY_KIND;
        private APPLY_DATA myAPPLY_DATA;
        private POSTPONE_CASE myPOSTPONE_CASE;
        private DESIGED_DATA myDESIGED_DATA;
        /// <summary>
        /// Holds the TRANS_DATA_D table through thisTRANS_DATA_D; ReadTRANS_DATA_D clears it and
        /// fills it again.
        /// </summary>
        private TRANS_DATA_M myTRANS_DATA_M;
        /// <summary>
        /// Holds the table of change rows that ReadCASECHANGE_DATA rebuilds and
        /// WriteCASECHANGE_DATA saves.
        /// </summary>
        private CASECHANGE_DATA myCASECHANGE_DATA;
        private APPROVE_CASE myAPPROVE_CASE;
        private AGENT_SALE myAGENT_SALE;
        private Attach_File myAttach_File;
        /// <summary>
        /// Owned by the form and disposed in MainForm_Disposed.
        /// </summary>
        private DataTable Attach_FileTable;
        private DataTable EditFile_Name;
        private string cccCodeMark;
        private string maskTextBoxFormat;
        private readonly string APNAME = "PCS1121";
        /// <summary>
        /// Taken from the assembly's version when the form is constructed, as the text that
        /// Version.ToString() returns.
        /// </summary>
        private readonly string APVERSION = typeof(MainForm).Assembly.GetName().Version.ToString();
        #endregion

        private void MainForm_Disposed(object sender, EventArgs e)
        {
            // The null test covers a form disposed before this table was ever assigned.
            if (Attach_FileTable != null)
                Attach_FileTable.Dispose();
        }

        /// <summary>
        /// Mends two Mono differences that MainForm_Load runs into. A tab page that is added to
        /// its tab control a second time, as Load does with the pages the kind 1 handler has just
        /// added, is hidden even when it is the selected page: selecting another page and then
        /// that one again shows it. Setting a MaskedTextBox's Mask, as Load does for the CCC code
        /// box, puts its TextMaskFormat back to IncludeLiterals: the box keeps its text without them.
        /// </summary>
        private void MainForm_Shown(object sender, EventArgs e)
        {
            // This runs in Shown, after Load has finished setting the Mask, so the Mask assignment
            // can no longer reset the format.
            TextBoxCCC_Code.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals;
            // A SelectedIndex of -1 means no page is selected, and with a single page there is no
            // other page to switch to, so the switch is skipped in both cases.
            int selectedIndex = MainTabControl.SelectedIndex;
            if (MainTabControl.TabCount > 1 && selectedIndex >= 0)
            {
                // The modulo keeps the temporary index in range: with 3 pages and page 2 selected,
                // (2 + 1) % 3 = 0 is selected, and then 2 again.
                MainTabControl.SelectedIndex = (selectedIndex + 1) % MainTabControl.TabCount;
                MainTabControl.SelectedIndex = selectedIndex;
            }
        }

        /// <summary>
        /// Mono difference: when the page that holds the form's active control is removed, as the
        /// kind handlers and File > Open do with TabPages.Clear(), Mono moves the focus into the
        /// tab control while its pages are half cleared, and its TabControl reads a page that is
        /// gone. The focus waits on the menu instead, and comes back once the pages are in place.
        /// </summary>
        private void MainTabControl_ControlRemoved(object sender, ControlEventArgs e)
        {
            // Contains also finds controls nested deeper in the removed page. A null ActiveControl
            // makes it false, so nothing changes when no control has focus.
            if (e.Control.Contains(ActiveControl))
            {
                // Captured before the focus moves, so the queued action can return the focus to
                // the same control.
                Control focused = ActiveControl;
                ActiveControl = MenuStrip1;
                // BeginInvoke runs the action after the current message, once the removal has
                // finished. If the saved control can no longer take focus, for example because it
                // is hidden or disabled, the tab control gets the focus instead.
                BeginInvoke(new Action(() => (focused.CanFocus ? focused : MainTabControl).Focus()));
            }
        }

        /// <summary>
        /// Mono difference: an arrow key moves the focus among the form's own children, not among
        /// the focused radio button's neighbours, and checks nothing. As on Windows, it moves to
        /// the neighbour in the same group, and a radio button it reaches is checked.
        /// </summary>
        protected override bool ProcessDialogKey(Keys keyData)
        {
            // Left, Up, Right and Down are consecutive Keys values, so this range holds exactly
            // those four. A modifier such as Shift adds high bits, so Shift+Left is above
            // Keys.Down and goes to the base handling.
            if (!(ActiveControl is RadioButton radio) || keyData < Keys.Left || keyData > Keys.Down)
                return base.ProcessDialogKey(keyData);
            // Right and Down move forward, Left and Up backward. tabStopOnly is false so buttons
            // with TabStop off are reached, nested is false so the move stays among the parent's
            // direct children, and wrap is true so the last button leads to the first. A control
            // reached that is not a radio button is focused but nothing is checked.
            if (radio.Parent.SelectNextControl(radio, keyData == Keys.Right || keyData == Keys.Down, false, false, true) && ActiveControl is RadioButton next)
                next.Checked = true;
            // True is returned even when the focus did not move, so the arrow key is consumed and
            // never reaches base handling.
            return true;
        }

        /// <summary>
        /// Windows' DataGridView raises DataBindingComplete again when a bound row changes, which
        /// colours the file counts; Mono's raises it only when its data source is set. So the
        /// counts are coloured again after a file is picked or removed and after a file is opened.
        /// </summary>
        private void Attach_FileCountChanged(object sender, EventArgs e)
        {
            // The event argument is passed as null, so that handler must not rely on it.
            DataGridViewAttach_FileM_DataBindingComplete(DataGridViewAttach_FileM, null);
        }

        #region "POSTPONE_CASE"
        private void ReadPOSTPONE_CASE(string filepath)
        {
            // Only kind "3" stores this section. For any other kind the text box keeps its current
            // text.
            if (!strAPPLY_KIND.Equals("3"))
                return;
            // A missing key clears the box, because ReadKey returns "".
            TextBoxPostponeRsp.Text = ReadKey("POSTPONE_CASE", "POSTPONERSP", filepath);
        }

        private void WritePOSTPONE_CASE(string filepath)
        {
            if (!strAPPLY_KIND.Equals("3"))
                return;
            INIFileHelper.WritePrivateProfileString("POSTPONE_CASE", "POSTPONERSP", TextBoxPostponeRsp.Text, filepath);
        }
        #endregion

        #region "DESIGED_DATA"
        private void ReadDESIGED_DATA(string filepath)
        {
            // Kind "4" only, matching the test in WriteDESIGED_DATA.
            if (!strAPPLY_KIND.Equals("4"))
                return;
            TextBoxDESIGED_DATACompanyUID.Text = ReadKey("DESIGED_DATA", "COMPANYUID", filepath);
            TextBoxDESIGED_DATANameChinese.Text = ReadKey("DESIGED_DATA", "NAMECHINESE", filepath);
            TextBoxDESIGED_DATAAddressChinese.Text = ReadKey("DESIGED_DATA", "ADDRESSCHINESE", filepath);
            TextBoxDESIGED_DATANameOfManager.Text = ReadKey("DESIGED_DATA", "NAMEOFMANAGER", filepath);
            TextBoxDESIGED_DATANameOfContact.Text = ReadKey("DESIGED_DATA", "NAMEOFCONTACT", filepath);
            TextBoxDESIGED_DATATelOfContact.Text = ReadKey("DESIGED_DATA", "TELOFCONTACT", filepath);
            TextBoxDESIGED_DATAFaxOfContact.Text = ReadKey("DESIGED_DATA", "FAXOFCONTACT", filepath);
            TextBoxDESIGED_DATAEmail.Text = ReadKey("DESIGED_DATA", "EMAIL", filepath);
            TextBoxDESIGED_DATAProductName.Text = ReadKey("DESIGED_DATA", "PRODUCTNAME", filepath);
            // The stored text is given to the masked box as it is. Since the writer saves this
            // box's Text, a value round-trips only while the box's mask and TextMaskFormat stay
            // the same.
            MaskedTextBoxDESIGED_DATACertDate.Text = ReadKey("DESIGED_DATA", "CERTDATE", filepath);
        }

        private void WriteDESIGED_DATA(string filepath)
        {
            if (!strAPPLY_KIND.Equals("4"))
                return;
            INIFileHelper.WritePrivateProfileString("DESIGED_DATA", "COMPANYUID", TextBoxDESIGED_DATACompanyUID.Text, filepath);
            INIFileHelper.WritePrivateProfileString("DESIGED_DATA", "NAMECHINESE", TextBoxDESIGED_DATANameChinese.Text, filepath);
            INIFileHelper.WritePrivateProfileString("DESIGED_DATA", "ADDRESSCHINESE", TextBoxDESIGED_DATAAddressChinese.Text, filepath);
            INIFileHelper.WritePrivateProfileString("DESIGED_DATA", "NAMEOFMANAGER", TextBoxDESIGED_DATANameOfManager.Text, filepath);
            INIFileHelper.WritePrivateProfileString("DESIGED_DATA", "NAMEOFCONTACT", TextBoxDESIGED_DATANameOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("DESIGED_DATA", "TELOFCONTACT", TextBoxDESIGED_DATATelOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("DESIGED_DATA", "FAXOFCONTACT", TextBoxDESIGED_DATAFaxOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("DESIGED_DATA", "EMAIL", TextBoxDESIGED_DATAEmail.Text, filepath);
            INIFileHelper.WritePrivateProfileString("DESIGED_DATA", "PRODUCTNAME", TextBoxDESIGED_DATAProductName.Text, filepath);
            INIFileHelper.WritePrivateProfileString("DESIGED_DATA", "CERTDATE", MaskedTextBoxDESIGED_DATACertDate.Text, filepath);
        }
        #endregion

        #region "TRANS_DATA"
        private void ReadTRANS_DATA_M(string filepath)
        {
            // Kind "5" is the kind that the factory, product, serial, report and certificate
            // sections skip, so this section takes their place.
            if (!strAPPLY_KIND.Equals("5"))
                return;
            TextBoxTRANS_DATA_MApplyNo.Text = ReadKey("TRANS_DATA_M", "APPLYNO", filepath);
            TextBoxTRANS_DATA_MCompanyUID.Text = ReadKey("TRANS_DATA_M", "COMPANYUID", filepath);
            TextBoxTRANS_DATA_MNameChinese.Text = ReadKey("TRANS_DATA_M", "NAMECHINESE", filepath);
            TextBoxTRANS_DATA_MAddressChinese.Text = ReadKey("TRANS_DATA_M", "ADDRESSCHINESE", filepath);
            TextBoxTRANS_DATA_MNameOfManager.Text = ReadKey("TRANS_DATA_M", "NAMEOFMANAGER", filepath);
            TextBoxTRANS_DATA_MNameOfContact.Text = ReadKey("TRANS_DATA_M", "NAMEOFCONTACT", filepath);
            TextBoxTRANS_DATA_MTelOfContact.Text = ReadKey("TRANS_DATA_M", "TELOFCONTACT", filepath);
            TextBoxTRANS_DATA_MFaxOfContact.Text = ReadKey("TRANS_DATA_M", "FAXOFCONTACT", filepath);
            TextBoxTRANS_DATA_MMail.Text = ReadKey("TRANS_DATA_M", "EMAIL", filepath);
        }

        private void WriteTRANS_DATA_M(string filepath)
        {
            if (!strAPPLY_KIND.Equals("5"))
                return;
            INIFileHelper.WritePrivateProfileString("TRANS_DATA_M", "APPLYNO", TextBoxTRANS_DATA_MApplyNo.Text, filepath);
            INIFileHelper.WritePrivateProfileString("TRANS_DATA_M", "COMPANYUID", TextBoxTRANS_DATA_MCompanyUID.Text, filepath);
            INIFileHelper.WritePrivateProfileString("TRANS_DATA_M", "NAMECHINESE", TextBoxTRANS_DATA_MNameChinese.Text, filepath);
            INIFileHelper.WritePrivateProfileString("TRANS_DATA_M", "ADDRESSCHINESE", TextBoxTRANS_DATA_MAddressChinese.Text, filepath);
            INIFileHelper.WritePrivateProfileString("TRANS_DATA_M", "NAMEOFMANAGER", TextBoxTRANS_DATA_MNameOfManager.Text, filepath);
            INIFileHelper.WritePrivateProfileString("TRANS_DATA_M", "NAMEOFCONTACT", TextBoxTRANS_DATA_MNameOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("TRANS_DATA_M", "TELOFCONTACT", TextBoxTRANS_DATA_MTelOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("TRANS_DATA_M", "FAXOFCONTACT", TextBoxTRANS_DATA_MFaxOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("TRANS_DATA_M", "EMAIL", TextBoxTRANS_DATA_MMail.Text, filepath);
        }

        private void ReadTRANS_DATA_D(string filepath)
        {
            if (!strAPPLY_KIND.Equals("5"))
                return;
            // The table is cleared before the count is read, so an absent or non-numeric
            // TRANS_COUNT leaves it empty: TryParse then yields 0 and the loop does not run.
            myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.Clear();
            int count = 0;
            int.TryParse(ReadKey("TRANS_DATA_D", "TRANS_COUNT", filepath), out count);
            // For example, a count of 3 reads TRANS_N1, TRANS_N2 and TRANS_N3. A negative count
            // reads nothing.
            for (int i = 1; i <= count; i++)
            {
                DataRow new_row = myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.NewRow();
                // The UNID is not stored in the file, so each load gives the row a new value.
                new_row["TRANS_UNID"] = Guid.NewGuid().ToString();
                new_row["TRANS_N"] = ReadKey("TRANS_DATA_D", "TRANS_N" + i.ToString(), filepath);
                myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.Rows.Add(new_row);
            }
        }

        private void WriteTRANS_DATA_D(string filepath)
        {
            // An empty table writes nothing, not even TRANS_COUNT, so when saving over an existing
            // file, the count from an earlier save stays in it.
            if (!strAPPLY_KIND.Equals("5") || myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.Rows.Count == 0)
                return;
            INIFileHelper.WritePrivateProfileString("TRANS_DATA_D", "TRANS_COUNT", myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.Rows.Count.ToString(), filepath);
            int idx = 1;
            foreach (DataRow row in myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.Rows)
            {
                INIFileHelper.WritePrivateProfileString("TRANS_DATA_D", "TRANS_N" + idx.ToString(), INIFileHelper.GetString(row["TRANS_N"]), filepath);
                idx = idx + 1;
            }
        }
        #endregion

        #region "CASECHANGE_DATA"
        private void ReadCASECHANGE_DATA(string filepath)
        {
            if (!strAPPLY_KIND.Equals("6"))
                return;
            // The three contact keys are read whatever the row count is.
            TextBoxCASECHANGE_DATAContact.Text = ReadKey("CASECHANGE_DATA", "CONTACT", filepath);
            TextBoxCASECHANGE_DATAContactTel.Text = ReadKey("CASECHANGE_DATA", "CONTACTTEL", filepath);
            TextBoxCASECHANGE_DATAContactFax.Text = ReadKey("CASECHANGE_DATA", "CONTACTFAX", filepath);
            myCASECHANGE_DATA.CASECHANGE_DATATable.Clear();
            int count = 0;
            int.TryParse(ReadKey("CASECHANGE_DATA", "CASECHANGE_COUNT", filepath), out count);
            for (int i = 1; i <= count; i++)
            {
                DataRow new_row = myCASECHANGE_DATA.CASECHANGE_DATATable.NewRow();
                new_row["CASECHANGE_UNID"] = Guid.NewGuid().ToString();
                // The key is the column name plus the index, so row 2 reads CASECHANGE_C2,
                // CASECHANGE_S2, CASECHANGE_B2 and CASECHANGE_A2. The writer uses the same four
                // names, and the two lists must stay equal.
                foreach (string column in new[] { "CASECHANGE_C", "CASECHANGE_S", "CASECHANGE_B", "CASECHANGE_A" })
                    new_row[column] = ReadKey("CASECHANGE_DATA", column + i.ToString(), filepath);
                myCASECHANGE_DATA.CASECHANGE_DATATable.Rows.Add(new_row);
            }
        }

        private void WriteCASECHANGE_DATA(string filepath)
        {
            if (!strAPPLY_KIND.Equals("6"))
                return;
            INIFileHelper.WritePrivateProfileString("CASECHANGE_DATA", "CONTACT", TextBoxCASECHANGE_DATAContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("CASECHANGE_DATA", "CONTACTTEL", TextBoxCASECHANGE_DATAContactTel.Text, filepath);
            INIFileHelper.WritePrivateProfileString("CASECHANGE_DATA", "CONTACTFAX", TextBoxCASECHANGE_DATAContactFax.Text, filepath);
            // The contact keys above are still written when the table is empty; only the count and
            // the numbered rows are skipped.
            if (myCASECHANGE_DATA.CASECHANGE_DATATable.Rows.Count == 0)
                return;
            INIFileHelper.WritePrivateProfileString("CASECHANGE_DATA", "CASECHANGE_COUNT", myCASECHANGE_DATA.CASECHANGE_DATATable.Rows.Count.ToString(), filepath);
            int idx = 1;
            foreach (DataRow row in myCASECHANGE_DATA.CASECHANGE_DATATable.Rows)
            {
                foreach (string column in new[] { "CASECHANGE_C", "CASECHANGE_S", "CASECHANGE_B", "CASECHANGE_A" })
                    INIFileHelper.WritePrivateProfileString("CASECHANGE_DATA", column + idx.ToString(), INIFileHelper.GetString(row[column]), filepath);
                idx = idx + 1;
            }
        }
        #endregion

        #region "APPROVE_CASE"
        private void ReadAPPROVE_CASE(string filepath)
        {
            // Kind "7" only.
            if (!strAPPLY_KIND.Equals("7"))
                return;
            TextBoxAPPROVE_CASEApprvRsp.Text = ReadKey("APPROVE_CASE", "APPRVRSP", filepath);
            TextBoxAPPROVE_CASEAContact.Text = ReadKey("APPROVE_CASE", "CONTACT", filepath);
            TextBoxAPPROVE_CASEAContactTel.Text = ReadKey("APPROVE_CASE", "CONTACTTEL", filepath);
            TextBoxAPPROVE_CASEAFax.Text = ReadKey("APPROVE_CASE", "CONTACTFAX", filepath);
        }

        private void WriteAPPROVE_CASE(string filepath)
        {
            if (!strAPPLY_KIND.Equals("7"))
                return;
            INIFileHelper.WritePrivateProfileString("APPROVE_CASE", "APPRVRSP", TextBoxAPPROVE_CASEApprvRsp.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPROVE_CASE", "CONTACT", TextBoxAPPROVE_CASEAContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPROVE_CASE", "CONTACTTEL", TextBoxAPPROVE_CASEAContactTel.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPROVE_CASE", "CONTACTFAX", TextBoxAPPROVE_CASEAFax.Text, filepath);
        }
        #endregion

        #region "PROD_KIND"
        private void ReadPROD_KIND(string filepath)
        {
            // Kinds "8" and "9" are the kinds for which ReadCCC_CODE returns early, so product
            // kinds are stored here instead. The non-short-circuit | evaluates both comparisons,
            // which has no side effect.
            if (!(strAPPLY_KIND.Equals("8") | strAPPLY_KIND.Equals("9")))
                return;
            myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Clear();
            int count = 0;
            int.TryParse(ReadKey("PROD_KIND", "PROD_COUNT", filepath), out count);
            for (int i = 1; i <= count; i++)
            {
                DataRow new_row = myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.NewRow();
                new_row["PROD_UNID"] = Guid.NewGuid().ToString();
                // Keys run PROD_KIND1 to PROD_KINDn, the same names WritePROD_KIND produces with
                // its 1-based idx.
                new_row["PROD_Kind"] = ReadKey("PROD_KIND", "PROD_KIND" + i.ToString(), filepath);
                myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows.Add(new_row);
            }
        }

        private void WritePROD_KIND(string filepath)
        {
            if (!(strAPPLY_KIND.Equals("8") | strAPPLY_KIND.Equals("9")) || myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows.Count == 0)
                return;
            INIFileHelper.WritePrivateProfileString("PROD_KIND", "PROD_COUNT", myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows.Count.ToString(), filepath);
            int idx = 1;
            foreach (DataRow row in myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows)
            {
                INIFileHelper.WritePrivateProfileString("PROD_KIND", "PROD_KIND" + idx.ToString(), INIFileHelper.GetString(row["PROD_Kind"]), filepath);
                idx = idx + 1;
            }
        }

        private void DataGridViewPROD_KINDEditRow()
        {
            // Either an absent current row or an empty grid ends the method before any cell is
            // read.
            if (DataGridViewPROD_KIND.CurrentRow == null | DataGridViewPROD_KIND.Rows.Count == 0)
                return;
            // The grid cell only provides the UNID. The values shown come from the matching table
            // row.
            string UNIDString = DataGridViewPROD_KIND.CurrentRow.Cells["PROD_UNID"].Value.ToString();
            // Read methods set UNIDs with Guid.NewGuid().ToString(), which contains no quote, so
            // the filter stays well formed. Taking [0] requires at least one row with that UNID.
            DataRow drPROD_KIND = myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Select("PROD_UNID='" + UNIDString + "'")[0];
            LabelPROD_UNID.Text = Conversions.ToString(drPROD_KIND["PROD_UNID"]);
            TextBoxPROD_Kind.Text = Conversions.ToString(drPROD_KIND["PROD_Kind"]);
        }

        private void PROD_KINDEditClear()
        {
            LabelPROD_UNID.Text = "";
            TextBoxPROD_Kind.Text = "";
            // An index of -1 leaves both combo boxes with nothing selected.
            ComboBoxPROD_Kind.SelectedIndex = -1;
            ComboBoxPROD_Kind2.SelectedIndex = -1;
        }
        #endregion

        private void SERIAL_DATAEditClear()
        {
            TextBoxSERIAL_S.Text = "";
        }

        private void WriteCERT_DATA(string filepath)
        {
            // Pairs with ReadCERT_DATA: the same kind "5" test, and nothing at all is written when
            // the table is empty.
            if (strAPPLY_KIND.Equals("5") || myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows.Count == 0)
                return;
            INIFileHelper.WritePrivateProfileString("CERT_DATA", "CERT_COUNT", myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows.Count.ToString(), filepath);
            int idx = 1;
            foreach (DataRow row in myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows)
            {
                // Writes four keys per row, for example CERT_T1, CERT_N1, CERT_D1 and CERT_E1 for
                // the first row, the names ReadCERT_DATA reads back.
                foreach (string column in new[] { "CERT_T", "CERT_N", "CERT_D", "CERT_E" })
                    INIFileHelper.WritePrivateProfileString("CERT_DATA", column + idx.ToString(), INIFileHelper.GetString(row[column]), filepath);
                idx = idx + 1;
            }
        }

        private void ReadAGENT_SALE(string filepath)
        {
            // Kind values are compared as strings, so "10" never matches the test for kind "1".
            if (!strAPPLY_KIND.Equals("10"))
                return;
            TextBoxAGENT_SALEAgent_ApplyNo.Text = ReadKey("AGENT_SALE", "AGENT_APPLYNO", filepath);
            TextBoxAGENT_SALEAgent_CompanyID.Text = ReadKey("AGENT_SALE", "AGENT_COMPANYID", filepath);
            TextBoxAGENT_SALEAgent_NameOfManager.Text = ReadKey("AGENT_SALE", "AGENT_NAMEOFMANAGER", filepath);
            TextBoxAGENT_SALEAgent_NameOfContact.Text = ReadKey("AGENT_SALE", "AGENT_NAMEOFCONTACT", filepath);
            TextBoxAGENT_SALEAgent_NameChinese.Text = ReadKey("AGENT_SALE", "AGENT_NAMECHINESE", filepath);
            TextBoxAGENT_SALEAgent_AddressChinese.Text = ReadKey("AGENT_SALE", "AGENT_ADDRESSCHINESE", filepath);
            TextBoxAGENT_SALEAgent_TelOfContact.Text = ReadKey("AGENT_SALE", "AGENT_TELOFCONTACT", filepath);
            TextBoxAGENT_SALEAgent_Email.Text = ReadKey("AGENT_SALE", "AGENT_EMAIL", filepath);
            MaskedTextBoxAGENT_SALEAgent_Date.Text = ReadKey("AGENT_SALE", "AGENT_DATE", filepath);
            TextBoxAGENT_SALEAgent_ProductName.Text = ReadKey("AGENT_SALE", "AGENT_PRODUCTNAME", filepath);
        }

        /// <summary>The value of a key of the .pcs file, "" when it is missing.</summary>
        private static string ReadKey(string section, string key, string filepath)
        {
            // A new buffer is made for each call, and a value longer than 1024 characters comes
            // back cut short.
            var rtnval = new StringBuilder(1024);
            INIFileHelper.GetPrivateProfileString(section, key, "", rtnval, 1024, filepath);
            return rtnval.ToString();
        }
    }
}
