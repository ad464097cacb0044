/*
 * Saves and loads form data to and from an INI file, one section per data group. The AGENT_SALE
 * and AGENT_SERIAL sections are handled only when the application kind is "10". Attachments are
 * kept in the file as a flat numbered list and regrouped into the per-row child tables of
 * Attachment_FileTable on load. Code combo boxes and their text boxes mirror each other both ways,
 * and a value that cannot be selected clears both. VerifyAPPLY_DATA checks the applicant fields in
 * a fixed order and stops at the first failure, showing its tab and focusing the field.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace PCS1121
{
	public partial class MainForm : System.Windows.Forms.Form
	{
		private void WriteAGENT_SALE(string filepath)
		{
			if (!strAPPLY_KIND.Equals("10"))
				return;
			// Each text box becomes one key in the AGENT_SALE section. The date is saved as the
			// masked box's ROC text.
			INIFileHelper.WritePrivateProfileString("AGENT_SALE", "AGENT_APPLYNO", TextBoxAGENT_SALEAgent_ApplyNo.Text, filepath);
			INIFileHelper.WritePrivateProfileString("AGENT_SALE", "AGENT_COMPANYID", TextBoxAGENT_SALEAgent_CompanyID.Text, filepath);
			INIFileHelper.WritePrivateProfileString("AGENT_SALE", "AGENT_NAMEOFMANAGER", TextBoxAGENT_SALEAgent_NameOfManager.Text, filepath);
			INIFileHelper.WritePrivateProfileString("AGENT_SALE", "AGENT_NAMEOFCONTACT", TextBoxAGENT_SALEAgent_NameOfContact.Text, filepath);
			INIFileHelper.WritePrivateProfileString("AGENT_SALE", "AGENT_NAMECHINESE", TextBoxAGENT_SALEAgent_NameChinese.Text, filepath);
			INIFileHelper.WritePrivateProfileString("AGENT_SALE", "AGENT_ADDRESSCHINESE", TextBoxAGENT_SALEAgent_AddressChinese.Text, filepath);
			INIFileHelper.WritePrivateProfileString("AGENT_SALE", "AGENT_TELOFCONTACT", TextBoxAGENT_SALEAgent_TelOfContact.Text, filepath);
			INIFileHelper.WritePrivateProfileString("AGENT_SALE", "AGENT_EMAIL", TextBoxAGENT_SALEAgent_Email.Text, filepath);
			INIFileHelper.WritePrivateProfileString("AGENT_SALE", "AGENT_DATE", MaskedTextBoxAGENT_SALEAgent_Date.Text, filepath);
			INIFileHelper.WritePrivateProfileString("AGENT_SALE", "AGENT_PRODUCTNAME", TextBoxAGENT_SALEAgent_ProductName.Text, filepath);
		}

		private void ReadAGENT_SERIAL(string filepath)
		{
			if (!strAPPLY_KIND.Equals("10"))
				return;
			System.Text.StringBuilder stringValue = new System.Text.StringBuilder(1024);
			// A missing or non-numeric AGENT_COUNT parses to 0 through TryParse.
			INIFileHelper.GetPrivateProfileString("AGENT_SERIAL", "AGENT_COUNT", "", stringValue, 1024, filepath);
			//針對中間有空行導致的問題做修改
			int intRowCount = 0;
			int.TryParse(stringValue.ToString(), out intRowCount);
			// The table is cleared before the count is checked, so a file with no serial entries
			// leaves the table empty.
			myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Clear();
			if (intRowCount > 0)
			{
				for (int intRow = 1; intRow <= intRowCount; intRow++)
				{
					DataRow drAGENT_SERIAL = myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.NewRow();
					drAGENT_SERIAL["AGENT_UNID"] = Guid.NewGuid().ToString();
					// Keys run from AGENT_SERIAL1 to AGENT_SERIALn, matching the numbering in
					// WriteAGENT_SERIAL. A missing key yields an empty string from the "" default.
					// The 1024-character buffer is reused for every key.
					INIFileHelper.GetPrivateProfileString("AGENT_SERIAL", "AGENT_SERIAL" + intRow.ToString(), "", stringValue, 1024, filepath);
					drAGENT_SERIAL["AGENT_SERIAL"] = stringValue.ToString();
					myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Rows.Add(drAGENT_SERIAL);
				}
			}
		}

		private void WriteAGENT_SERIAL(string filepath)
		{
			if (!strAPPLY_KIND.Equals("10"))
				return;
			int iRow;
			// An empty table writes nothing, not even a zero AGENT_COUNT.
			if (myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Rows.Count > 0)
			{
				INIFileHelper.WritePrivateProfileString("AGENT_SERIAL", "AGENT_COUNT", myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Rows.Count.ToString(), filepath);
				iRow = 1;
				foreach (DataRow row in myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Rows)
				{
					INIFileHelper.WritePrivateProfileString("AGENT_SERIAL", "AGENT_SERIAL" + iRow.ToString(), INIFileHelper.GetString(row["AGENT_SERIAL"]), filepath);
					iRow++;
				}
			}
		}

		private void ReadAttach_File(string filepath)
		{
			System.Text.StringBuilder stringValue = new System.Text.StringBuilder(1024);
			INIFileHelper.GetPrivateProfileString("ATTACH_FILE", "FILE_COUNT", "", stringValue, 1024, filepath);
			//針對中間有空行導致的問題做修改
			int intRowCount = 0;
			int.TryParse(stringValue.ToString(), out intRowCount);
			// This flat list goes into myAttach_File.Attach_FileTable, which is a different table
			// from the grid's Attach_FileTable used below.
			myAttach_File.Attach_FileTable.Clear();
			if (intRowCount > 0)
			{
				for (int intRow = 1; intRow <= intRowCount; intRow++)
				{
					DataRow drATTACH_FILE = myAttach_File.Attach_FileTable.NewRow();
					drATTACH_FILE["ATTACH_FILE_UNID"] = Guid.NewGuid().ToString();
					INIFileHelper.GetPrivateProfileString("ATTACH_FILE", "DOC_TYPE" + intRow.ToString(), "", stringValue, 1024, filepath);
					drATTACH_FILE["DOC_TYPE"] = stringValue.ToString();
					INIFileHelper.GetPrivateProfileString("ATTACH_FILE", "DOC_KIND" + intRow.ToString(), "", stringValue, 1024, filepath);
					drATTACH_FILE["DOC_KIND"] = stringValue.ToString();
					INIFileHelper.GetPrivateProfileString("ATTACH_FILE", "FILE_NAME" + intRow.ToString(), "", stringValue, 1024, filepath);
					drATTACH_FILE["FILE_NAME"] = stringValue.ToString();
					myAttach_File.Attach_FileTable.Rows.Add(drATTACH_FILE);
				}
				// Rebuilds the grid rows for the current application kind first, and only then
				// merges the loaded files into them. This happens only when the file listed at
				// least one entry.
				BindDataGridViewAttach_File();
				//依文件類型與種類將檔名合併至一張表呈現
				if (Attach_FileTable.Rows.Count > 0)
				{
					foreach (DataRow row in Attach_FileTable.Rows)
					{
						// Looked up as FILE_NAME although the column was created as File_Name.
						// DataTable column lookup falls back to a case-insensitive match, so the
						// lookup finds that column.
						DataTable dtFILE_NAME = (DataTable)row["FILE_NAME"];
						var FileCount = 0;
						foreach (DataRow row1 in myAttach_File.Attach_FileTable.Rows)
						{
							// A saved file joins a grid row only when both DOC_TYPE and DOC_KIND
							// match and the row's values are not empty. Saved entries that match
							// no current row are dropped from the grid.
							if (row["DOC_TYPE"].Equals(row1["DOC_TYPE"]) && row["DOC_KIND"].Equals(row1["DOC_KIND"]) && !string.IsNullOrEmpty(row["DOC_TYPE"].ToString()) && !string.IsNullOrEmpty(row["DOC_KIND"].ToString()))
							{
								DataRow drdtFILE_NAME = dtFILE_NAME.NewRow();
								drdtFILE_NAME["FILE_NAME"] = row1["FILE_NAME"];
								dtFILE_NAME.Rows.Add(drdtFILE_NAME);
								FileCount++;
							}
						}
						row["FileCount"] = FileCount.ToString();
						row["FILE_NAME"] = dtFILE_NAME;
					}
				}
			}
		}

		private void WriteAttach_File(string filepath)
		{
			int iFile = 0;
			// FILE_COUNT is the total number of files across all rows, not the number of rows.
			// Each file becomes its own numbered entry that repeats its row's DOC_TYPE and
			// DOC_KIND. For example, row A with 2 files and row B with 1 give FILE_COUNT 3:
			// entries 1 and 2 carry A and entry 3 carries B. Rows without files write no entry.
			if (Attach_FileTable.Rows.Count > 0)
			{
				foreach (DataRow row in Attach_FileTable.Rows)
				{
					DataTable dtFILE_NAME = (DataTable)row["File_Name"];
					iFile = iFile + dtFILE_NAME.Rows.Count;
				}
				INIFileHelper.WritePrivateProfileString("ATTACH_FILE", "FILE_COUNT", iFile.ToString(), filepath);
				int iRow = 1;
				foreach (DataRow row in Attach_FileTable.Rows)
				{
					DataTable dtFILE_NAME = (DataTable)row["File_Name"];
					foreach (DataRow row1 in dtFILE_NAME.Rows)
					{
						INIFileHelper.WritePrivateProfileString("ATTACH_FILE", "DOC_TYPE" + iRow.ToString(), INIFileHelper.GetString(row["DOC_TYPE"]), filepath);
						INIFileHelper.WritePrivateProfileString("ATTACH_FILE", "DOC_KIND" + iRow.ToString(), INIFileHelper.GetString(row["DOC_KIND"]), filepath);
						INIFileHelper.WritePrivateProfileString("ATTACH_FILE", "FILE_NAME" + iRow.ToString(), INIFileHelper.GetString(row1["File_Name"]), filepath);
						iRow++;
					}
				}
			}
		}

		private void 結束ToolStripMenuItem_Click(object sender, EventArgs e)
		{
			//選單 - 文件 - 結束
			Close();
			// Dispose is called right after Close on the same form.
			Dispose();
		}

		private void 關於ToolStripMenuItem_Click(object sender, EventArgs e)
		{
			//選單 - 文件 - 關於
			AboutBox aboutBox = new AboutBox();
			// Shown modeless, and a new box is created on every click.
			aboutBox.Show();
		}

		private void ComboBoxFACTORY_DATA_FACTORY_D1_SelectedIndexChanged(object sender, EventArgs e)
		{
			//廠商部門 - 下拉選單 - 選取變更時
			TextBoxFACTORY_DATA_FACTORY_D1.Text = Conversions.ToString(ComboBoxFACTORY_DATA_FACTORY_D1.SelectedValue);
		}

		private void TextBoxFACTORY_DATA_FACTORY_D1_TextChanged(object sender, EventArgs e)
		{
			if (!String.IsNullOrEmpty(TextBoxFACTORY_DATA_FACTORY_D1.Text.Trim()))
			{
				try
				{
					// If assigning the typed code throws, both the text box and the combo are
					// cleared.
					ComboBoxFACTORY_DATA_FACTORY_D1.SelectedValue = TextBoxFACTORY_DATA_FACTORY_D1.Text.Trim();
				}
				catch (Exception)
				{
					TextBoxFACTORY_DATA_FACTORY_D1.Text = "";
					ComboBoxFACTORY_DATA_FACTORY_D1.SelectedIndex = -1;
				}
			}
		}

		private void ComboBoxFACTORY_DATA_FACTORY_O1_SelectedIndexChanged(object sender, EventArgs e)
		{
			//廠商其他設定 - 下拉選單 - 選取變更時
			TextBoxFACTORY_DATA_FACTORY_O1.Text = Conversions.ToString(ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue);
			// A code of two or more characters sets the production country from its first two
			// characters. S1's handler is also called directly to sync its combo.
			if (TextBoxFACTORY_DATA_FACTORY_O1.Text.Length > 1)
			{
				TextBoxFACTORY_DATA_FACTORY_S1.Text = TextBoxFACTORY_DATA_FACTORY_O1.Text.Substring(0, 2);
				TextBoxFACTORY_DATA_FACTORY_S1_TextChanged(sender, e);
				// Both English fields are reset to white first. They turn cyan only for module 3
				// or 4, or for module 7 when M1's value is not "6", and only when the country is
				// not TW.
				TextBoxFACTORY_DATA_FACTORY_N1E.BackColor = Color.White;
				TextBoxFACTORY_DATA_FACTORY_A1E.BackColor = Color.White;
				if (RadioButtonModule3.Checked || RadioButtonModule4.Checked ||
				(RadioButtonModule7.Checked && ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue.ToString() != "6"))
				{
					if (!TextBoxFACTORY_DATA_FACTORY_S1.Text.Trim().Equals("TW"))
					{
						TextBoxFACTORY_DATA_FACTORY_N1E.BackColor = Color.Cyan;
						TextBoxFACTORY_DATA_FACTORY_A1E.BackColor = Color.Cyan;
					}
				}
			}
			// SelectedValue is compared as an object, so the warning fires only when the selected
			// value is the string "other".
			if ("other".Equals(ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue))
			{
				MessageBox.Show("需於列印出之申請書中將正確之品管驗證機構填入，以利後續申請作業", "需於列印出之申請書中將正確之品管驗證機構填入，以利後續申請作業", MessageBoxButtons.OK, MessageBoxIcon.Warning);
			}
		}

		private void TextBoxFACTORY_DATA_FACTORY_O1_TextChanged(object sender, EventArgs e)
		{
			if (!String.IsNullOrEmpty(TextBoxFACTORY_DATA_FACTORY_O1.Text.Trim()))
			{
				try
				{
					ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue = TextBoxFACTORY_DATA_FACTORY_O1.Text.Trim();
					if (TextBoxFACTORY_DATA_FACTORY_O1.Text.Length > 1)
					{
						TextBoxFACTORY_DATA_FACTORY_S1.Text = TextBoxFACTORY_DATA_FACTORY_O1.Text.Substring(0, 2);
						TextBoxFACTORY_DATA_FACTORY_S1_TextChanged(sender, e);
					}
				}
				catch (Exception)
				{
					TextBoxFACTORY_DATA_FACTORY_O1.Text = "";
					ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;
				}
			}
		}

		private void ComboBoxFACTORY_DATA_FACTORY_S1_SelectedIndexChanged(object sender, EventArgs e)
		{
			//生產國別 - 下拉選單 - 選取變更時
			TextBoxFACTORY_DATA_FACTORY_S1.Text = Conversions.ToString(ComboBoxFACTORY_DATA_FACTORY_S1.SelectedValue);
		}

		private void TextBoxFACTORY_DATA_FACTORY_S1_TextChanged(object sender, EventArgs e)
		{
			if (!String.IsNullOrEmpty(TextBoxFACTORY_DATA_FACTORY_S1.Text.Trim()))
			{
				try
				{
					ComboBoxFACTORY_DATA_FACTORY_S1.SelectedValue = TextBoxFACTORY_DATA_FACTORY_S1.Text.Trim();
				}
				catch (Exception)
				{
					TextBoxFACTORY_DATA_FACTORY_S1.Text = "";
					ComboBoxFACTORY_DATA_FACTORY_S1.SelectedIndex = -1;
				}
			}
		}

		private void ComboBoxCASECHANGE_C_SelectedIndexChanged(object sender, EventArgs e)
		{
			TextBoxCASECHANGE_C.Text = Conversions.ToString(ComboBoxCASECHANGE_C.SelectedValue);
			// Exactly one of the two fields stays usable. Code "16" clears and disables B and
			// enables A, and any other code clears and disables A and enables B.
			if (TextBoxCASECHANGE_C.Text.Trim().Equals("16"))
			{
				TextBoxCASECHANGE_B.Text = "";
				TextBoxCASECHANGE_B.Enabled = false;
			}
			else
			{
				TextBoxCASECHANGE_B.Enabled = true;
			}
			if (!TextBoxCASECHANGE_C.Text.Trim().Equals("16"))
			{
				TextBoxCASECHANGE_A.Text = "";
				TextBoxCASECHANGE_A.Enabled = false;
			}
			else
			{
				TextBoxCASECHANGE_A.Enabled = true;
			}
		}

		private void TextBoxCASECHANGE_C_TextChanged(object sender, EventArgs e)
		{
			if (!String.IsNullOrEmpty(TextBoxCASECHANGE_C.Text.Trim()))
			{
				try
				{
					ComboBoxCASECHANGE_C.SelectedValue = TextBoxCASECHANGE_C.Text.Trim();
				}
				catch (Exception)
				{
					TextBoxCASECHANGE_C.Text = "";
					ComboBoxCASECHANGE_C.SelectedIndex = -1;
				}
			}
		}

		private void ComboBoxPROD_Kind_SelectedIndexChanged(object sender, EventArgs e)
		{
			//產品類別 - 下拉選單 - 選取變更時
			TextBoxPROD_Kind.Text = Conversions.ToString(ComboBoxPROD_Kind.SelectedValue);
			using (PCS1121.TBFPDBDataSetTableAdapters.vig_VPCProductTableAdapter TableAdapter = new PCS1121.TBFPDBDataSetTableAdapters.vig_VPCProductTableAdapter())
			{
				try
				{
					// Reloads the second product combo with products for the selected kind. If the
					// query fails, the combo gets a Clone of its current table (same columns, no
					// rows), or null when it had no source.
					DataTable dt = TableAdapter.GetDataByprodKind_Code_ID(Conversions.ToString(ComboBoxPROD_Kind.SelectedValue));
					ComboBoxPROD_Kind2.DataSource = dt;
				}
				catch (Exception)
				{
					ComboBoxPROD_Kind2.DataSource = ((DataTable)ComboBoxPROD_Kind2.DataSource)?.Clone();
				}
			}
		}

		private void TextBoxPROD_Kind_TextChanged(object sender, EventArgs e)
		{
			if (!String.IsNullOrEmpty(TextBoxPROD_Kind.Text.Trim()))
			{
				try
				{
					ComboBoxPROD_Kind.SelectedValue = TextBoxPROD_Kind.Text.Trim();
				}
				catch (Exception)
				{
					TextBoxPROD_Kind.Text = "";
					ComboBoxPROD_Kind.SelectedIndex = -1;
				}
			}
		}

		private void ComboBoxREPORT_L_SelectedIndexChanged(object sender, EventArgs e)
		{
			//報價來源客戶 - 下拉選單 - 選取變更時
			if (!(ComboBoxREPORT_L.SelectedIndex == -1))
				TextBoxREPORT_L.Text = Conversions.ToString(ComboBoxREPORT_L.SelectedValue);
		}

		private void TextBoxREPORT_L_TextChanged(object sender, EventArgs e)
		{
			if (!String.IsNullOrEmpty(TextBoxREPORT_L.Text.Trim()))
			{
				try
				{
					// Forces upper case with the caret at the end. Unlike the other pairs, a
					// failed selection resets only the combo and keeps the typed text.
					TextBoxREPORT_L.Text = TextBoxREPORT_L.Text.ToUpper();
					TextBoxREPORT_L.SelectionStart = TextBoxREPORT_L.Text.Length; //set start line for caret
					ComboBoxREPORT_L.SelectedValue = TextBoxREPORT_L.Text.Trim();
				}
				catch (Exception)
				{
					ComboBoxREPORT_L.SelectedIndex = -1;
				}
			}
		}

		private void ComboBoxCERT_T_SelectedIndexChanged(object sender, EventArgs e)
		{
			//認證資料 - 下拉選單 - 選取變更時
			TextBoxCERT_T.Text = Conversions.ToString(ComboBoxCERT_T.SelectedValue);
		}

		private void TextBoxCERT_T_TextChanged(object sender, EventArgs e)
		{
			if (!String.IsNullOrEmpty(TextBoxCERT_T.Text.Trim()))
			{
				try
				{
					ComboBoxCERT_T.SelectedValue = TextBoxCERT_T.Text.Trim();
				}
				catch (Exception)
				{
					TextBoxCERT_T.Text = "";
					ComboBoxCERT_T.SelectedIndex = -1;
				}
			}
		}

		private bool VerifyAPPLY_DATA()
		{
			// Checks run in a fixed order. The first failure shows a warning, switches to the tab
			// that holds the field, focuses it and returns false.
			if (ComboBoxTO_ORG.SelectedIndex == -1)
			{
				MessageBox.Show("申請類別:請選擇受理機構", "申請類別:請選擇受理機構", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAPPLY_KIND;
				ComboBoxTO_ORG.Focus();
				return false;
			}
			else
			{
				//申請類別-自願性申請:原證書號碼需12碼
				if (RadioButtonAPPLY_Update.Checked)
				{
					//自願性申請證書號碼需為12碼
					if (CheckBoxIsKind8.Checked && TextBoxAPPLY_NO.Text.Trim().Length < 12)
					{
						MessageBox.Show("申請類別:自願性申請證書號碼最少12碼", "申請類別:自願性申請證書號碼最少12碼", MessageBoxButtons.OK, MessageBoxIcon.Warning);
						MainTabControl.SelectedTab = TabPageAPPLY_KIND;
						TextBoxAPPLY_NO.Focus();
						return false;
					}
					//原證書號碼需13碼
					else if (!CheckBoxIsKind8.Checked && TextBoxAPPLY_NO.Text.Trim().Length < 13)
					{
						MessageBox.Show("申請類別:原證書號碼最少13碼", "申請類別:原證書號碼最少13碼", MessageBoxButtons.OK, MessageBoxIcon.Warning);
						MainTabControl.SelectedTab = TabPageAPPLY_KIND;
						TextBoxAPPLY_NO.Focus();
						return false;
					}
				}
				// The trimmed ID needs at least 8 characters. For example, 1234567 fails here,
				// while 1234567A passes this check but fails the digits-only test below. It is
				// then accepted only if checkIdNumber returns true.
				if (TextBoxAPPLY_DATACompanyID.Text.Trim().Length < 8)
				{
					//統編需8碼
					MessageBox.Show("申請人項目:統一編號最少8碼", "申請人項目:統一編號最少8碼", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					MainTabControl.SelectedTab = TabPageAPPLY_NO;
					TextBoxAPPLY_DATACompanyID.Focus();
					return false;
				}
				else if (!System.Text.RegularExpressions.Regex.IsMatch(TextBoxAPPLY_DATACompanyID.Text, "^[0-9]+$") && !checkIdNumber(TextBoxAPPLY_DATACompanyID.Text))
				{
					MessageBox.Show("申請人項目:統一編號格式有誤", "申請人項目:統一編號格式有誤", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					MainTabControl.SelectedTab = TabPageAPPLY_NO;
					TextBoxAPPLY_DATACompanyID.Focus();
					return false;
				}
				else if (String.IsNullOrEmpty(TextBoxAPPLY_DATANameChinese.Text.Trim()))
				{
					MessageBox.Show("申請人項目:公司或營業所名稱必填", "申請人項目:公司或營業所名稱必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					MainTabControl.SelectedTab = TabPageAPPLY_NO;
					TextBoxAPPLY_DATANameChinese.Focus();
					return false;
				}
				else if (String.IsNullOrEmpty(TextBoxAPPLY_DATAAddressChinese.Text.Trim()))
				{
					MessageBox.Show("申請人項目:地址", "申請人項目:地址", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					MainTabControl.SelectedTab = TabPageAPPLY_NO;
					TextBoxAPPLY_DATAAddressChinese.Focus();
					return false;
				}
				else if (String.IsNullOrEmpty(TextBoxAPPLY_DATANameOfManager.Text.Trim()))
				{
					MessageBox.Show("申請人項目:負責人", "申請人項目:負責人", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					MainTabControl.SelectedTab = TabPageAPPLY_NO;
					TextBoxAPPLY_DATANameOfManager.Focus();
					return false;
				}
				else if (String.IsNullOrEmpty(TextBoxAPPLY_DATANameOfContact.Text.Trim()))
				{
					MessageBox.Show("申請人項目:聯絡人", "申請人項目:聯絡人", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					MainTabControl.SelectedTab = TabPageAPPLY_NO;
					TextBoxAPPLY_DATANameOfContact.Focus();
					return false;
				}
				else if (String.IsNullOrEmpty(TextBoxAPPLY_DATATelOfContact.Text.Trim()))
				{
					MessageBox.Show("申請人項目:電話號碼", "申請人項目:電話號碼", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					MainTabControl.SelectedTab = TabPageAPPLY_NO;
					TextBoxAPPLY_DATATelOfContact.Focus();
					return false;
				}
				else if (String.IsNullOrEmpty(TextBoxAPPLY_DATAEmail.Text.Trim()))
				{
					MessageBox.Show("申請人項目:EMAIL", "申請人項目:EMAIL", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					MainTabControl.SelectedTab = TabPageAPPLY_NO;
					TextBoxAPPLY_DATAEmail.Focus();
					return false;
				}
				else
				{
					// Reached only when every field passed, so callers such as the print handler
					// continue.
					return true;
				}
			}
		}
	}
}
