/*
 * Copies the form's fields and tables to and from named sections of an INI-style file through
 * INIFileHelper's GetPrivateProfileString and WritePrivateProfileString, with one Read and one
 * Write method per section (certificates are read only). Plain fields map one key to one text box,
 * while list sections store a count key plus numbered keys, and their rows are rebuilt from
 * scratch in a DataTable on read. The strAPPLY_KIND field, set by ReadAPPLY_KIND, controls which
 * sections the other methods process: kind "5" skips every section after APPLY_DATA, and kinds "8"
 * and "9" also skip CCC_CODE. ReadAPPLY_KIND therefore has to run before the other Read methods so
 * that they check the kind from the same file.
 */
using System;
using System.Data;
using System.Text;
using System.Windows.Forms;

namespace PCS1121
{
    public partial class MainForm : Form
    {
        private void ReadAPPLY_KIND(string filepath)
        {
            // One buffer is reused for every key, and the 1024 passed with each call matches its
            // capacity; each call overwrites the previous value before it is read.
            var rtnval = new StringBuilder(1024);
            INIFileHelper.GetPrivateProfileString("APPLY_KIND", "KIND", "", rtnval, 1024, filepath);
            strAPPLY_KIND = rtnval.ToString();
            // A missing or empty KIND falls back to "1", so strAPPLY_KIND is never empty after a
            // read, and the later kind checks and WriteAPPLY_KIND see "1".
            if (strAPPLY_KIND == "")
                strAPPLY_KIND = "1";
            INIFileHelper.GetPrivateProfileString("APPLY_KIND", "APPLY_NO", "", rtnval, 1024, filepath);
            TextBoxAPPLY_NO.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_KIND", "FACTURE_CODE", "", rtnval, 1024, filepath);
            TextBoxFACTVRE_CODE.Text = rtnval.ToString();
        }

        private void WriteAPPLY_KIND(string filepath)
        {
            // Ver comes from myAPPLY_KIND rather than from the form, and ReadAPPLY_KIND does not
            // read this key back.
            INIFileHelper.WritePrivateProfileString("Version", "Ver", myAPPLY_KIND.Ver, filepath);
            //分辨该条式样书为何种类型
            INIFileHelper.WritePrivateProfileString("APPLY_KIND", "KIND", strAPPLY_KIND, filepath);
            // These two values are trimmed before they are written, unlike the APPLY_DATA fields,
            // which are saved exactly as typed.
            INIFileHelper.WritePrivateProfileString("APPLY_KIND", "FACTURE_CODE", TextBoxFACTVRE_CODE.Text.Trim(), filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_KIND", "APPLY_NO", TextBoxAPPLY_NO.Text.Trim(), filepath);
        }

        /// <summary>
        /// Fills each applicant and agent text box from the key of the same meaning in APPLY_DATA;
        /// a missing key clears its box to the "" default rather than keeping the old text.
        /// </summary>
        private void ReadAPPLY_DATA(string filepath)
        {
            var rtnval = new StringBuilder(1024);
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "NAMECHINESE", "", rtnval, 1024, filepath);
            TextBoxAPPLY_DATANameChinese.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "NAMEENGLISH", "", rtnval, 1024, filepath);
            TextBoxAPPLY_DATANameEnglish.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "ADDRESSCHINESE", "", rtnval, 1024, filepath);
            TextBoxAPPLY_DATAAddressChinese.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "COMPANYID", "", rtnval, 1024, filepath);
            TextBoxAPPLY_DATACompanyID.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "NAMEOFMANAGER", "", rtnval, 1024, filepath);
            TextBoxAPPLY_DATANameOfManager.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "MANAGEREMAIL", "", rtnval, 1024, filepath);
            TextBoxAPPLY_DATAManagerEmail.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "NAMEOFCONTACT", "", rtnval, 1024, filepath);
            TextBoxAPPLY_DATANameOfContact.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "TELOFCONTACT", "", rtnval, 1024, filepath);
            TextBoxAPPLY_DATATelOfContact.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "FAXOFCONTACT", "", rtnval, 1024, filepath);
            TextBoxAPPLY_DATAFaxOfContact.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "EMAIL", "", rtnval, 1024, filepath);
            TextBoxAPPLY_DATAEmail.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "AGENT_NAMECHINESE", "", rtnval, 1024, filepath);
            TextBoxAgent_NameChinese.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "AGENT_ADDRESSCHINESE", "", rtnval, 1024, filepath);
            TextBoxAgent_AddressChinese.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "AGENT_COMPANYID", "", rtnval, 1024, filepath);
            TextBoxAgent_CompanyID.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "AGENT_NAMEOFCONTACT", "", rtnval, 1024, filepath);
            TextBoxAgent_NameOfContact.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "AGENT_TELOFCONTACT", "", rtnval, 1024, filepath);
            TextBoxAgent_TelOfContact.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "AGENT_FAXOFCONTACT", "", rtnval, 1024, filepath);
            TextBoxAgent_FaxOfContact.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("APPLY_DATA", "AGENT_EMAIL", "", rtnval, 1024, filepath);
            TextBoxAgent_Email.Text = rtnval.ToString();
        }

        /// <summary>
        /// Mirror of ReadAPPLY_DATA with the same section and key names, so a key renamed on one
        /// side must be renamed on the other. Text is written untrimmed.
        /// </summary>
        private void WriteAPPLY_DATA(string filepath)
        {
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "NAMECHINESE", TextBoxAPPLY_DATANameChinese.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "NAMEENGLISH", TextBoxAPPLY_DATANameEnglish.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "ADDRESSCHINESE", TextBoxAPPLY_DATAAddressChinese.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "COMPANYID", TextBoxAPPLY_DATACompanyID.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "NAMEOFMANAGER", TextBoxAPPLY_DATANameOfManager.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "MANAGEREMAIL", TextBoxAPPLY_DATAManagerEmail.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "NAMEOFCONTACT", TextBoxAPPLY_DATANameOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "TELOFCONTACT", TextBoxAPPLY_DATATelOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "FAXOFCONTACT", TextBoxAPPLY_DATAFaxOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "EMAIL", TextBoxAPPLY_DATAEmail.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "AGENT_NAMECHINESE", TextBoxAgent_NameChinese.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "AGENT_ADDRESSCHINESE", TextBoxAgent_AddressChinese.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "AGENT_COMPANYID", TextBoxAgent_CompanyID.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "AGENT_NAMEOFCONTACT", TextBoxAgent_NameOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "AGENT_TELOFCONTACT", TextBoxAgent_TelOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "AGENT_FAXOFCONTACT", TextBoxAgent_FaxOfContact.Text, filepath);
            INIFileHelper.WritePrivateProfileString("APPLY_DATA", "AGENT_EMAIL", TextBoxAgent_Email.Text, filepath);
        }

        private void ReadFACTORY_DATA(string filepath)
        {
            // For kind "5" the method returns before Clear, so FACTORY_DATATable keeps whatever
            // rows it already held.
            if (strAPPLY_KIND.Equals("5"))
                return;
            var rtnval = new StringBuilder(1024);     //用来存储接收缓存
            //INI中工厂个数
            INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_COUNT", "", rtnval, 1024, filepath);
            int factory_count = 0;
            // A count that is missing or not numeric makes TryParse leave 0, and zero or negative
            // counts add no rows.
            int.TryParse(rtnval.ToString(), out factory_count);

            //清除原有工厂信息
            myFACTORY_DATA.FACTORY_DATATable.Clear();
            if (factory_count > 0)
            {
                for (int i = 1; i <= factory_count; i++)
                {
                    DataRow new_row = myFACTORY_DATA.FACTORY_DATATable.NewRow();
                    // FACTORY_UNID is not stored in the file, so every load gives each row a new
                    // GUID and row identities differ between loads.
                    new_row["FACTORY_UNID"] = Guid.NewGuid().ToString();
                    // Keys are numbered from 1: for i = 2 the reads are FACTORY_U2, FACTORY_N2 and
                    // so on up to FACTORY_M2, and a missing key stores "".
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_U" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_U"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_N" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_N"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_E" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_E"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_A" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_A"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_P" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_P"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_O" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_O"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_L" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_L"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_R" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_R"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_C" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_C"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_D" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_D"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_S" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_S"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("FACTORY_DATA", "FACTORY_M" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["FACTORY_M"] = rtnval.ToString();
                    myFACTORY_DATA.FACTORY_DATATable.Rows.Add(new_row);
                }
            }
        }

        private void WriteFACTORY_DATA(string filepath)
        {
            // The kind check mirrors ReadFACTORY_DATA, so a kind "5" file gets no FACTORY_DATA
            // keys from this method.
            if (strAPPLY_KIND.Equals("5"))
                return;
            int idx;

            // An empty table writes nothing, neither a count nor any numbered key, so whatever
            // FACTORY_DATA keys the file already has are left as they are.
            if (myFACTORY_DATA.FACTORY_DATATable.Rows.Count > 0)
            {
                // The count written equals Rows.Count, and the loop numbers rows in table order
                // from 1. With 3 rows, FACTORY_COUNT=3 and the keys end in 1, 2 and 3, which is
                // the range ReadFACTORY_DATA loops over.
                INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_COUNT", myFACTORY_DATA.FACTORY_DATATable.Rows.Count.ToString(), filepath);
                idx = 1;
                foreach (DataRow row in myFACTORY_DATA.FACTORY_DATATable.Rows)
                {
                    // FACTORY_UNID is not written, so only the twelve lettered fields come back on
                    // the next read.
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_U" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_U"]), filepath);
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_N" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_N"]), filepath);
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_E" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_E"]), filepath);
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_A" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_A"]), filepath);
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_P" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_P"]), filepath);
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_R" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_R"]), filepath);
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_O" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_O"]), filepath);
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_L" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_L"]), filepath);
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_C" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_C"]), filepath);
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_D" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_D"]), filepath);
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_S" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_S"]), filepath);
                    INIFileHelper.WritePrivateProfileString("FACTORY_DATA", "FACTORY_M" + idx.ToString(), INIFileHelper.GetString(row["FACTORY_M"]), filepath);
                    // idx advances once per row, after all twelve keys for that row are written,
                    // so every key of one row shares a suffix.
                    idx = idx + 1;
                }
            }
        }

        /// <summary>
        /// Every key here uses the section name "PRODUCET_DATA", as WritePRODUCT_DATA does, so both
        /// methods must keep the same spelling to find each other's data.
        /// </summary>
        private void ReadPRODUCT_DATA(string filepath)
        {
            if (strAPPLY_KIND.Equals("5"))
                return;
            var rtnval = new StringBuilder(1024);
            INIFileHelper.GetPrivateProfileString("PRODUCET_DATA", "CNAME", "", rtnval, 1024, filepath);
            TextBoxPRODUCT_DATACName.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("PRODUCET_DATA", "ENAME", "", rtnval, 1024, filepath);
            TextBoxPRODUCT_DATAEName.Text = rtnval.ToString();
            INIFileHelper.GetPrivateProfileString("PRODUCET_DATA", "TYPE", "", rtnval, 1024, filepath);
            TextBoxPRODUCT_DATAType.Text = rtnval.ToString();

            INIFileHelper.GetPrivateProfileString("PRODUCET_DATA", "MODULE", "", rtnval, 1024, filepath);
            string myModule = rtnval.ToString();
            // Each radio button is set by an exact match, so a MODULE of "1" to "7" checks one
            // button, and an empty or other value leaves all seven unchecked.
            RadioButtonModule1.Checked = myModule.Equals("1");
            RadioButtonModule2.Checked = myModule.Equals("2");
            RadioButtonModule3.Checked = myModule.Equals("3");
            RadioButtonModule4.Checked = myModule.Equals("4");
            RadioButtonModule5.Checked = myModule.Equals("5");
            RadioButtonModule6.Checked = myModule.Equals("6");
            RadioButtonModule7.Checked = myModule.Equals("7");
            // Any checked module shows GroupBoxModule and sets PrintModule. When none is checked,
            // neither is reset here, so both keep their earlier values.
            if (RadioButtonModule1.Checked)
            {
                GroupBoxModule.Visible = true;
                PrintModule = true;
            }
            if (RadioButtonModule2.Checked)
            {
                GroupBoxModule.Visible = true;
                PrintModule = true;
            }
            if (RadioButtonModule3.Checked)
            {
                GroupBoxModule.Visible = true;
                PrintModule = true;
            }
            if (RadioButtonModule4.Checked)
            {
                GroupBoxModule.Visible = true;
                PrintModule = true;
            }
            if (RadioButtonModule5.Checked)
            {
                GroupBoxModule.Visible = true;
                PrintModule = true;
            }
            if (RadioButtonModule6.Checked)
            {
                GroupBoxModule.Visible = true;
                PrintModule = true;
            }
            if (RadioButtonModule7.Checked)
            {
                GroupBoxModule.Visible = true;
                PrintModule = true;
            }
            // The prompt under the PRE_AUDIT key is read after the module checks and does not
            // depend on them.
            INIFileHelper.GetPrivateProfileString("PRODUCET_DATA", "PRE_AUDIT", "", rtnval, 1024, filepath);
            TextBoxPre_Audit.Text = rtnval.ToString();
        }

        private void WritePRODUCT_DATA(string filepath)
        {
            // For kind "5" no PRODUCET_DATA keys are written at all, matching the early return in
            // ReadPRODUCT_DATA.
            if (strAPPLY_KIND.Equals("5"))
                return;
            INIFileHelper.WritePrivateProfileString("PRODUCET_DATA", "CNAME", TextBoxPRODUCT_DATACName.Text, filepath);
            INIFileHelper.WritePrivateProfileString("PRODUCET_DATA", "ENAME", TextBoxPRODUCT_DATAEName.Text, filepath);
            INIFileHelper.WritePrivateProfileString("PRODUCET_DATA", "TYPE", TextBoxPRODUCT_DATAType.Text, filepath);
            string myModule = "";
            // The else-if chain stores the first checked button's number; with none checked,
            // MODULE is written as "", which ReadPRODUCT_DATA turns back into all seven unchecked.
            if (RadioButtonModule1.Checked)
                myModule = "1";
            else if (RadioButtonModule2.Checked)
                myModule = "2";
            else if (RadioButtonModule3.Checked)
                myModule = "3";
            else if (RadioButtonModule4.Checked)
                myModule = "4";
            else if (RadioButtonModule5.Checked)
                myModule = "5";
            else if (RadioButtonModule6.Checked)
                myModule = "6";
            else if (RadioButtonModule7.Checked)
                myModule = "7";
            INIFileHelper.WritePrivateProfileString("PRODUCET_DATA", "MODULE", myModule, filepath);
            INIFileHelper.WritePrivateProfileString("PRODUCET_DATA", "PRE_AUDIT", TextBoxPre_Audit.Text, filepath);
        }

        private void ReadCCC_CODE(string filepath)
        {
            // The non-short-circuit | evaluates all three comparisons, but the result is the same
            // as ||. Kinds "5", "8" and "9" skip the section, and the table is not cleared for
            // them.
            if (strAPPLY_KIND.Equals("5") | strAPPLY_KIND.Equals("8") | strAPPLY_KIND.Equals("9"))
                return;
            var rtnval = new StringBuilder(1024);     //用来存储接收缓存
            //INI中CCC代码个数
            INIFileHelper.GetPrivateProfileString("CCC_CODE", "CCC_COUNT", "", rtnval, 1024, filepath);
            int ccc_count = 0;
            // As with the other counts, an unparsable value leaves ccc_count at 0 and the table
            // ends up empty.
            int.TryParse(rtnval.ToString(), out ccc_count);

            //清除原有CCC代码信息
            myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Clear();
            if (ccc_count > 0)
            {
                for (int i = 1; i <= ccc_count; i++)
                {
                    DataRow new_row = myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.NewRow();
                    new_row["CCC_Code_UNID"] = Guid.NewGuid().ToString();
                    INIFileHelper.GetPrivateProfileString("CCC_CODE", "CCC_CODE" + i.ToString(), "", rtnval, 1024, filepath);
                    // Codes are passed through cccCodeFormatString on the way in, and
                    // WriteCCC_CODE passes them through removeCccCodeFormatString on the way out,
                    // so the table holds the formatted form and the file the other form.
                    new_row["CCC_Code"] = cccCodeFormatString(rtnval.ToString());
                    INIFileHelper.GetPrivateProfileString("CCC_CODE", "PROD_KIND" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["PROD_Kind"] = rtnval.ToString();
                    myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows.Add(new_row);
                }
            }
        }

        private void WriteCCC_CODE(string filepath)
        {
            // Uses the same three-kind check as ReadCCC_CODE, so any kind that skips reading also
            // skips writing.
            if (strAPPLY_KIND.Equals("5") | strAPPLY_KIND.Equals("8") | strAPPLY_KIND.Equals("9"))
                return;
            int idx;

            // As with factories, an empty table writes no count and no numbered keys, so existing
            // CCC_CODE keys in the file stay unchanged.
            if (myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows.Count > 0)
            {
                INIFileHelper.WritePrivateProfileString("CCC_CODE", "CCC_COUNT", myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows.Count.ToString(), filepath);
                idx = 1;
                foreach (DataRow row in myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows)
                {
                    // The column is named "CCC_CODE" here and "CCC_Code" in ReadCCC_CODE;
                    // DataColumnCollection falls back to a case-insensitive match when there is no
                    // exact one, so both names reach the same column.
                    INIFileHelper.WritePrivateProfileString("CCC_CODE", "CCC_CODE" + idx.ToString(), removeCccCodeFormatString(INIFileHelper.GetString(row["CCC_CODE"])), filepath);
                    // A DBNull PROD_KIND is written as "", which reads back as an empty string
                    // rather than DBNull.
                    string prodKind = DBNull.Value.Equals(row["PROD_KIND"]) ? "" : INIFileHelper.GetString(row["PROD_Kind"]);
                    INIFileHelper.WritePrivateProfileString("CCC_CODE", "PROD_KIND" + idx.ToString(), prodKind, filepath);
                    // With 2 rows, CCC_COUNT=2 and the keys are CCC_CODE1, PROD_KIND1, CCC_CODE2
                    // and PROD_KIND2, matching the read loop's 1..count range.
                    idx = idx + 1;
                }
            }
        }

        private void ReadSERIAL_DATA(string filepath)
        {
            // Skips kind "5" like the other list sections, leaving SERIAL_DATATable untouched.
            if (strAPPLY_KIND.Equals("5"))
                return;
            var rtnval = new StringBuilder(1024);     //用来存储接收缓存
            //INI中型号个数
            INIFileHelper.GetPrivateProfileString("SERIAL_DATA", "SERIAL_COUNT", "", rtnval, 1024, filepath);
            int serial_count = 0;
            // A missing or non-numeric SERIAL_COUNT parses as 0, which adds no rows after the
            // Clear below.
            int.TryParse(rtnval.ToString(), out serial_count);

            //清除原有型号信息
            myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Clear();
            if (serial_count > 0)
            {
                for (int i = 1; i <= serial_count; i++)
                {
                    DataRow new_row = myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.NewRow();
                    // Each row gets a new SERIAL_UNID on every load, because only SERIAL_S values
                    // are stored in the file.
                    new_row["SERIAL_UNID"] = Guid.NewGuid().ToString();
                    INIFileHelper.GetPrivateProfileString("SERIAL_DATA", "SERIAL_S" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["SERIAL_S"] = rtnval.ToString();
                    myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Add(new_row);
                }
            }
        }

        /// <summary>
        /// Writes SERIAL_COUNT and the keys SERIAL_S1..SERIAL_Sn in table order, matching
        /// ReadSERIAL_DATA.
        /// </summary>
        private void WriteSERIAL_DATA(string filepath)
        {
            if (strAPPLY_KIND.Equals("5"))
                return;
            int idx;

            // An empty table writes nothing, so earlier SERIAL_DATA keys in the file remain.
            if (myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Count > 0)
            {
                INIFileHelper.WritePrivateProfileString("SERIAL_DATA", "SERIAL_COUNT", myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Count.ToString(), filepath);
                idx = 1;
                foreach (DataRow row in myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows)
                {
                    INIFileHelper.WritePrivateProfileString("SERIAL_DATA", "SERIAL_S" + idx.ToString(), INIFileHelper.GetString(row["SERIAL_S"]), filepath);
                    idx = idx + 1;
                }
            }
        }

        /// <summary>
        /// Rebuilds REPORT_DATATable from REPORT_COUNT and the numbered REPORT_L and REPORT_R keys,
        /// returning early with the table unchanged for kind "5".
        /// </summary>
        private void ReadREPORT_DATA(string filepath)
        {
            if (strAPPLY_KIND.Equals("5"))
                return;
            var rtnval = new StringBuilder(1024);     //用来存储接收缓存
            //INI中报告个数
            INIFileHelper.GetPrivateProfileString("REPORT_DATA", "REPORT_COUNT", "", rtnval, 1024, filepath);
            int report_count = 0;
            // An unparsable REPORT_COUNT yields 0, so the table is simply left empty after the
            // Clear.
            int.TryParse(rtnval.ToString(), out report_count);

            //清除原有报告信息
            myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.Clear();
            if (report_count > 0)
            {
                for (int i = 1; i <= report_count; i++)
                {
                    DataRow new_row = myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.NewRow();
                    // REPORT_UNID is new on every load and is never written back by
                    // WriteREPORT_DATA.
                    new_row["REPORT_UNID"] = Guid.NewGuid().ToString();
                    INIFileHelper.GetPrivateProfileString("REPORT_DATA", "REPORT_L" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["REPORT_L"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("REPORT_DATA", "REPORT_R" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["REPORT_R"] = rtnval.ToString();
                    myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.Rows.Add(new_row);
                }
            }
        }

        private void WriteREPORT_DATA(string filepath)
        {
            if (strAPPLY_KIND.Equals("5"))
                return;
            int idx;

            // An empty table writes no REPORT_COUNT and no numbered keys, so any REPORT_DATA keys
            // already in the file stay.
            if (myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.Rows.Count > 0)
            {
                // The count is written before the numbered pairs; with 2 rows, REPORT_COUNT=2 and
                // the keys are REPORT_L1, REPORT_R1, REPORT_L2 and REPORT_R2.
                INIFileHelper.WritePrivateProfileString("REPORT_DATA", "REPORT_COUNT", myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.Rows.Count.ToString(), filepath);
                idx = 1;
                foreach (DataRow row in myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.Rows)
                {
                    INIFileHelper.WritePrivateProfileString("REPORT_DATA", "REPORT_L" + idx.ToString(), INIFileHelper.GetString(row["REPORT_L"]), filepath);
                    INIFileHelper.WritePrivateProfileString("REPORT_DATA", "REPORT_R" + idx.ToString(), INIFileHelper.GetString(row["REPORT_R"]), filepath);
                    idx = idx + 1;
                }
            }
        }

        private void ReadCERT_DATA(string filepath)
        {
            // Like the other list readers, kind "5" returns before Clear and leaves CERT_DATATable
            // as it was.
            if (strAPPLY_KIND.Equals("5"))
                return;
            var rtnval = new StringBuilder(1024);
            INIFileHelper.GetPrivateProfileString("CERT_DATA", "CERT_COUNT", "", rtnval, 1024, filepath);
            int cert_count = 0;
            int.TryParse(rtnval.ToString(), out cert_count);
            // Clearing before the loop means a zero, missing or unparsable CERT_COUNT leaves the
            // certificate table empty.
            myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Clear();
            if (cert_count > 0)
            {
                for (int i = 1; i <= cert_count; i++)
                {
                    DataRow new_row = myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.NewRow();
                    // Each certificate row gets a new GUID, and only the four lettered fields are
                    // filled from the file.
                    new_row["CERT_UNID"] = Guid.NewGuid().ToString();
                    // For i = 1 the reads are CERT_T1, CERT_N1, CERT_D1 and CERT_E1, and a missing
                    // key stores "".
                    INIFileHelper.GetPrivateProfileString("CERT_DATA", "CERT_T" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["CERT_T"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("CERT_DATA", "CERT_N" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["CERT_N"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("CERT_DATA", "CERT_D" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["CERT_D"] = rtnval.ToString();
                    INIFileHelper.GetPrivateProfileString("CERT_DATA", "CERT_E" + i.ToString(), "", rtnval, 1024, filepath);
                    new_row["CERT_E"] = rtnval.ToString();
                    myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows.Add(new_row);
                }
            }
        }
    }
}
