/*
 * Builds a printable attachment document from a resource template by replacing #name# placeholders
 * with form values and cutting out template sections between marker pairs, writes it to a fixed
 * file name in the temp folder and opens it. It also converts between DateTime and seven-character
 * ROC-era strings, which keeps each date picker and its masked text box in sync both ways.
 * BindDataGridViewAttach_File builds Attach_FileTable, where each row owns a child DataTable of
 * chosen files. The cell-click, add and remove handlers edit that child table through the row
 * index kept in lbEditRowIndex. The remaining handlers check the program version, force upper
 * case, format CCC codes, check email text and import serial rows from Excel.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace PCS1121
{
	public partial class MainForm : Form
	{
		private void 列印相關附件ToolStripMenuItem_Click(System.Object sender, EventArgs e)
		{
			// Each Verify method shows its own message and returns false, so the chain stops at
			// the first failed section and no document is built.
			if (!VerifyAPPLY_DATA()) return;
			if (!VerifyAGENT_SALE()) return;
			if (!VerifyAPPROVE_CASE()) return;
			if (!VerifyCASECHANGE_DATA()) return;
			if (!VerifyDESIGED_DATA()) return;
			if (!VerifyPostponeRsp()) return;
			if (!VerifyPROD_KIND()) return;
			if (!VerifyFACTORY_DATA()) return;
			if (!VerifyPRODUCT_DATA()) return;
			if (!VerifyCCC_CODE()) return;
			if (!VerifySERIAL_DATA()) return;
			if (!VerifyTRANS_DATA_M()) return;

			// Fallback text for #SERIAL_S# when the serial table has no rows.
			string serialMessage = "空白";
			var word = new System.Text.StringBuilder();

			using (var tAdp = new PCS1121.TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter())
			{
				// StringBuilder.Replace edits the builder in place and returns the same instance,
				// so the assigned and the unassigned Replace calls below act the same way.
				word.AppendLine(PCS1121.My.Resources.Resources.TBFPR2_1);

				// 製造商Start
				if (this.ComboBoxTO_ORG.SelectedIndex != -1)
				{
					//製造商中文
					word = word.Replace("#TO_ORGCName#", this.ComboBoxTO_ORG.SelectedValue.GetCharCodes());
					//製造商英文
					string value = tAdp.ScalarQueryENAME("01", "%" + this.ComboBoxTO_ORG.SelectedValue + "%");
					// The English name is looked up with "01" and the selected value wrapped in %
					// characters, then converted like every other substituted value.
					value = value.GetCharCodes();
					word = word.Replace("#TO_ORGEName#", value);
				}
				else
				{
					word = word.Replace("#TO_ORGCName#", "");
					word = word.Replace("#TO_ORGEName#", "");
				}
				// 製造商End

				// 商品Start
				word = word.Replace("#PRODUCT_DATACName#", TextBoxPRODUCT_DATACName.Text.GetCharCodes());
				word = word.Replace("#PRODUCT_DATAEName#", TextBoxPRODUCT_DATAEName.Text.GetCharCodes());
				// The type text goes through wordsplit with 62 before it is converted and
				// substituted.
				var PRODUCT_DATAType = wordsplit(62, this.TextBoxPRODUCT_DATAType.Text);
				word = word.Replace("#PRODUCT_DATAType#", PRODUCT_DATAType.GetCharCodes());
				// 商品End

				// 密卡組合Start
				if (this.myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows.Count > 0)
				{
					// Joins every CCC code, putting the converted "、" before every code except the
					// first. For example, codes A, B and C give A、B、C. A code is added without a
					// separator while the accumulated text is still empty.
					string Index_Mark = "";
					foreach (DataRow rows in this.myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows)
						Index_Mark += (string.Compare(Index_Mark, "", false) == 0) ? rows.GetCharByDataRowCodes("CCC_Code") : ("、").GetCharCodes() + rows.GetCharByDataRowCodes("CCC_Code");
					word = word.Replace("#CCC_Code#", Index_Mark);
				}
				else
				{
					word = word.Replace("#CCC_Code#", ("").GetCharCodes());
				}
				// 密卡組合End

				// 廠牌型號Start
				if (this.myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Count == 1)
				{
					// Exactly one serial row puts its SERIAL_S into the document. More than one
					// row puts the converted "如附件" text instead, and no rows put serialMessage.
					var row = this.myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows[0];
					word = word.Replace("#SERIAL_S#", row.GetCharByDataRowCodes("SERIAL_S"));
				}
				else if (this.myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Count > 1)
				{
					word = word.Replace("#SERIAL_S#", ("如附件").GetCharCodes());
				}
				else
				{
					word = word.Replace("#SERIAL_S#", serialMessage.GetCharCodes());
				}
				// 廠牌型號End

				// 申請人Start
				word = word.Replace("#NameChinese#", TextBoxAPPLY_DATANameChinese.Text.GetCharCodes());
				word = word.Replace("#NameEnglish#", TextBoxAPPLY_DATANameEnglish.Text.GetCharCodes());
				word = word.Replace("#NameOfManager#", TextBoxAPPLY_DATANameOfManager.Text.GetCharCodes());
				// 申請人End

				if (!this.RadioButtonModule1.Checked)
				{
					//刪除附件1
					string deleteString = word.ToString().Substring(word.ToString().IndexOf("##remove_mod_2_3##"), (word.ToString().LastIndexOf("##remove_mod_2_3##") - word.ToString().IndexOf("##remove_mod_2_3##")));
					// The removed span runs from the first marker up to, but not including, the
					// last one. The template must contain the marker, because IndexOf returning -1
					// would make Substring throw. Replace removes every copy of that text, not
					// only this span.
					word.Replace(deleteString, "");
				}
				else
				{
					//刪除附件2
					string deleteString = word.ToString().Substring(word.ToString().IndexOf("##remove_mod1##"), (word.ToString().LastIndexOf("##remove_mod1##") - word.ToString().IndexOf("##remove_mod1##")));
					word.Replace(deleteString, "");
				}
				// Removes the marker text left behind by whichever section was kept or cut, so no
				// marker appears in the output.
				word.Replace("##remove_mod1##", "");
				word.Replace("##remove_mod_2_3##", "");

				// Unless RadioButtonKind4 is checked, the whole ##change_apply_mod## section is
				// cut. When it is checked, that section's placeholders are filled in and only its
				// markers are removed.
				if (!this.RadioButtonKind4.Checked)
				{
					// Start 不為許可證異動
					string deleteString = word.ToString().Substring(word.ToString().IndexOf("##change_apply_mod##"), (word.ToString().LastIndexOf("##change_apply_mod##") - word.ToString().IndexOf("##change_apply_mod##")));
					word = word.Replace(deleteString, "");
					word = word.Replace("##change_apply_mod##", "");
					// End 不為許可證異動
				}
				else
				{
					// The ROC string is seven characters: characters 0–2 are the year, 3–4 the
					// month and 5–6 the day. The Substring calls below rely on this layout.
					string TodayDate = DateToROCString(System.DateTime.Now);
					string CertDateY = string.Empty;
					string CertDateM = string.Empty;
					string CertDateD = string.Empty;
					// 許可(登錄)字號核發日期
					if (this.DateTimePickerDESIGED_DATACertDate.Checked)
					{
						// When the certificate date picker is unchecked, the Y, M and D strings
						// stay empty and their placeholders are replaced with empty text.
						CertDateY = DateToROCString(this.DateTimePickerDESIGED_DATACertDate.Value).Substring(0, 3);
						CertDateM = DateToROCString(this.DateTimePickerDESIGED_DATACertDate.Value).Substring(3, 2);
						CertDateD = DateToROCString(this.DateTimePickerDESIGED_DATACertDate.Value).Substring(5, 2);
					}

					// Start 2.2.2 許可證異動申請書
					word = word.Replace("#APPLY_NO#", TextBoxAPPLY_NO.Text.GetCharCodes());
					word = word.Replace("#APPLY_DATANameChinese#", TextBoxAPPLY_DATANameChinese.Text.GetCharCodes());
					word = word.Replace("#APPLY_DATANameEnglish#", TextBoxAPPLY_DATANameEnglish.Text.GetCharCodes());
					word = word.Replace("#APPLY_DATANameOfManager#", TextBoxAPPLY_DATANameOfManager.Text.GetCharCodes());
					word = word.Replace("#DESIGED_DATAProductName#", TextBoxDESIGED_DATAProductName.Text.GetCharCodes());
					// 許可(登錄)字號核發日期
					word = word.Replace("#CertDateY#", CertDateY.GetCharCodes());
					word = word.Replace("#CertDateM#", CertDateM.GetCharCodes());
					word = word.Replace("#CertDateD#", CertDateD.GetCharCodes());
					// 申請人
					word = word.Replace("#DESIGED_DATANameChinese#", TextBoxDESIGED_DATANameChinese.Text.GetCharCodes());
					word = word.Replace("#DESIGED_DATAAddressChinese#", TextBoxDESIGED_DATAAddressChinese.Text.GetCharCodes());
					word = word.Replace("#DESIGED_DATANameOfManager#", TextBoxDESIGED_DATANameOfManager.Text.GetCharCodes());
					word = word.Replace("#DESIGED_DATACompanyUID#", TextBoxDESIGED_DATACompanyUID.Text.GetCharCodes());
					// 聯絡窗口
					word = word.Replace("#DESIGED_DATANameOfContact#", TextBoxDESIGED_DATANameOfContact.Text.GetCharCodes());
					word = word.Replace("#DESIGED_DATATelOfContact#", TextBoxDESIGED_DATATelOfContact.Text.GetCharCodes());
					// 申請日期
					word = word.Replace("#year#", TodayDate.Substring(0, 3).GetCharCodes());
					word = word.Replace("#month#", TodayDate.Substring(3, 2).GetCharCodes());
					word = word.Replace("#day#", TodayDate.Substring(5, 2).GetCharCodes());
					word.Replace("##change_apply_mod##", "");
					// End 2.2.2 許可證異動申請書
				}
			}

			// 模擬把附件列印出來
			string path = My.MyProject.Computer.FileSystem.GetTempFileName();
			System.IO.File.Delete(path);
			path = System.IO.Path.GetDirectoryName(path);
			try
			{
				// Start 三、申請商品驗證登錄應檢附文件
				if (System.IO.File.Exists(path + "\\申請商品驗證登錄應檢附文件.doc"))
					System.IO.File.Delete(path + "\\申請商品驗證登錄應檢附文件.doc");
				// Any older copy was deleted just before, so this write replaces the previous
				// output. Process.Start then opens the file with whatever program is associated
				// with .doc.
				System.IO.File.WriteAllText(path + "\\申請商品驗證登錄應檢附文件.doc", word.ToString());
				System.Diagnostics.Process.Start(path + "\\申請商品驗證登錄應檢附文件.doc");
				// End 三、申請商品驗證登錄應檢附文件
			}
			catch (Exception)
			{
				// A failure while deleting, writing or opening the file ends here with a generic
				// error message.
				MessageBox.Show("發生錯誤!!!", "發生錯誤!!!", MessageBoxButtons.OK, MessageBoxIcon.Hand);
			}
		}

		/// <summary>
		/// Builds yyyMMdd with the year counted from 1911. For example, year 2000 becomes 89,
		/// padded to "089", and month 3 becomes "03". Any exception gives an empty string.
		/// </summary>
		private string DateToROCString(System.DateTime inDate)
		{
			string outReturn = null;
			try
			{
				string strYear = (inDate.Year - 1911).ToString().PadLeft(3, '0');
				string strMonth = inDate.Month.ToString().PadLeft(2, '0');
				string strDay = inDate.Day.ToString().PadLeft(2, '0');
				outReturn = strYear + strMonth + strDay;
			}
			catch (Exception)
			{
				outReturn = "";
			}
			return outReturn;
		}

		/// <summary>
		/// Reverses DateToROCString. Input whose length is not 7, digits that fail to parse, or
		/// parts that make an impossible date (such as month 13) all give DateTime.Now instead of
		/// throwing.
		/// </summary>
		private DateTime ROCStringToDate(string inROCstr)
		{
			System.DateTime outDate = default(System.DateTime);
			if (inROCstr.Length == 7)
			{
				try
				{
					int Y = 1911 + int.Parse(inROCstr.Substring(0, 3));
					int m = int.Parse(inROCstr.Substring(3, 2));
					int d = int.Parse(inROCstr.Substring(5, 2));
					outDate = new System.DateTime(Y, m, d);
				}
				catch (Exception)
				{
					outDate = DateTime.Now;
				}
			}
			else
			{
				outDate = DateTime.Now;
			}
			return outDate;
		}

		/// <summary>
		/// Each picker's ValueChanged writes the masked box, and each masked box's TextChanged
		/// writes the picker back. The two events fire only on an actual change, so the
		/// back-and-forth stops once the values agree.
		/// </summary>
		private void DateTimePickerFACTORY_DATA_FACTORY_C1_ValueChanged(System.Object sender, EventArgs e)
		{
			this.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text = DateToROCString(this.DateTimePickerFACTORY_DATA_FACTORY_C1.Value);
		}

		private void DateTimePickerCERT_D_ValueChanged(System.Object sender, EventArgs e)
		{
			this.MaskedTextBoxCERT_D.Text = DateToROCString(this.DateTimePickerCERT_D.Value);
		}

		private void DateTimePickerCERT_E_ValueChanged(System.Object sender, EventArgs e)
		{
			this.MaskedTextBoxCERT_E.Text = DateToROCString(this.DateTimePickerCERT_E.Value);
		}

		private void DateTimePickerDESIGED_DATACertDate_ValueChanged(System.Object sender, EventArgs e)
		{
			this.MaskedTextBoxDESIGED_DATACertDate.Text = DateToROCString(this.DateTimePickerDESIGED_DATACertDate.Value);
		}

		private void DateTimePickerAGENT_SALEAgent_Date_ValueChanged(System.Object sender, EventArgs e)
		{
			this.MaskedTextBoxAGENT_SALEAgent_Date.Text = DateToROCString(this.DateTimePickerAGENT_SALEAgent_Date.Value);
		}

		private void MaskedTextBoxFACTORY_DATA_FACTORY_C1_TextChanged(System.Object sender, EventArgs e)
		{
			// The picker is updated only when the mask is full, so partial typing leaves it alone.
			// A full but invalid entry sets it to the current date.
			if (this.MaskedTextBoxFACTORY_DATA_FACTORY_C1.MaskCompleted)
				this.DateTimePickerFACTORY_DATA_FACTORY_C1.Value = ROCStringToDate(this.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text);
		}

		private void MaskedTextBoxCERT_D_TextChanged(System.Object sender, EventArgs e)
		{
			if (this.MaskedTextBoxCERT_D.MaskCompleted) this.DateTimePickerCERT_D.Value = ROCStringToDate(this.MaskedTextBoxCERT_D.Text);
		}

		private void MaskedTextBoxCERT_E_TextChanged(System.Object sender, EventArgs e)
		{
			if (this.MaskedTextBoxCERT_E.MaskCompleted) this.DateTimePickerCERT_E.Value = ROCStringToDate(this.MaskedTextBoxCERT_E.Text);
		}

		private void MaskedTextBoxDESIGED_DATACertDate_TextChanged(System.Object sender, EventArgs e)
		{
			if (this.MaskedTextBoxDESIGED_DATACertDate.MaskCompleted)
				this.DateTimePickerDESIGED_DATACertDate.Value = ROCStringToDate(this.MaskedTextBoxDESIGED_DATACertDate.Text);
		}

		private void MaskedTextBoxAGENT_SALEAgent_Date_TextChanged(System.Object sender, EventArgs e)
		{
			if (this.MaskedTextBoxAGENT_SALEAgent_Date.MaskCompleted)
				this.DateTimePickerAGENT_SALEAgent_Date.Value = ROCStringToDate(this.MaskedTextBoxAGENT_SALEAgent_Date.Text);
		}

		/// <summary>
		/// Chooses the attachment requirement rows for the current application kind. Each query
		/// falls back to a more general one when it returns no rows.
		/// </summary>
		private void BindDataGridViewAttach_File()
		{
			string KindString = "";
			string CCCString = "";
			DataTable dt;
			int i = 0;

			string APPLY_KIND = this.strAPPLY_KIND;
			// For kinds 8 and 9 the quoted list of product kinds is queried with Type2. If that
			// list is empty, or Type2 finds nothing, Type3 is queried with the kind alone.
			if(APPLY_KIND== "8" || APPLY_KIND== "9")
			{
				// 壹、新申請案
				foreach (DataRow rows in this.myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows)
					KindString += "'" + rows["PROD_Kind"] + "',";

				// The list is built as quoted values, each followed by a comma, and the trailing
				// comma is trimmed. For example, kinds A and B give 'A','B'.
				KindString = KindString.TrimEnd(',');
				if (!string.IsNullOrEmpty(KindString.Trim()))
				{
					dt = ModuleDATA.FileSetting.GetDataBySetup_Type2(this.strAPPLY_KIND, KindString);
					if (dt.Rows.Count == 0)
						dt = ModuleDATA.FileSetting.GetDataBySetup_Type3(this.strAPPLY_KIND);
				}
				else
				{
					dt = ModuleDATA.FileSetting.GetDataBySetup_Type3(this.strAPPLY_KIND);
				}
				// 壹、新申請案 End

			}
			else
			{
				// With no application kind the grid is left unbound and unchanged.
				if (string.IsNullOrEmpty(this.strAPPLY_KIND)) return;
				// 貳、舊案換證
				foreach (DataRow rows in this.myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows)
				{
					KindString += "'" + rows["PROD_Kind"] + "',";
					CCCString += "'" + rows["CCC_Code"] + "',";
				}

				KindString = KindString.TrimEnd(',');
				CCCString = CCCString.TrimEnd(',');
				// For other kinds the CCC code list is tried first with Type1, then the
				// product-kind list with Type2, then the kind alone with Type3. Each step runs
				// only if the previous step returned no rows.
				if (!string.IsNullOrEmpty(CCCString.Trim()))
				{
					dt = ModuleDATA.FileSetting.GetDataBySetup_Type1(this.strAPPLY_KIND, CCCString);
					if (dt.Rows.Count == 0 & !string.IsNullOrEmpty(KindString.Trim()))
						dt = ModuleDATA.FileSetting.GetDataBySetup_Type2(this.strAPPLY_KIND, KindString);
					if (dt.Rows.Count == 0)
						dt = ModuleDATA.FileSetting.GetDataBySetup_Type3(this.strAPPLY_KIND);
				}
				else if (!string.IsNullOrEmpty(KindString.Trim()))
				{
					dt = ModuleDATA.FileSetting.GetDataBySetup_Type2(this.strAPPLY_KIND, KindString);
					if (dt.Rows.Count == 0)
						dt = ModuleDATA.FileSetting.GetDataBySetup_Type3(this.strAPPLY_KIND);
				}
				else
				{
					dt = ModuleDATA.FileSetting.GetDataBySetup_Type3(this.strAPPLY_KIND);
				}
				// 貳、舊案換證 End
			}

			// Adds display columns to the query result. RowCount is a 1-based row number,
			// FileCount starts at "0", and File_Name holds a separate empty DataTable per row for
			// the chosen file paths.
			dt.Columns.Add(new DataColumn("RowCount", typeof(string)));
			dt.Columns.Add(new DataColumn("File_Name", typeof(DataTable)));
			dt.Columns.Add(new DataColumn("FileCount", typeof(string)));
			i = 1;
			foreach (DataRow rows in dt.Rows)
			{
				rows["RowCount"] = i.ToString();
				rows["FileCount"] = "0";
				var childTbl = new DataTable();
				childTbl.Columns.Add(new DataColumn("File_Name", typeof(string)));
				rows["File_Name"] = childTbl;
				i++;
			}

			// Resets the edit target to the first row. The add and remove handlers use this row
			// until a cell in the main grid is clicked.
			lbEditRowIndex.Text = 0.ToString();
			this.Attach_FileTable = dt;

			this.DataGridViewAttach_FileM.DataSource = this.Attach_FileTable;

		}

		/// <summary>
		/// A header click (RowIndex -1) is ignored. The row index is stored as label text, and the
		/// add and remove handlers parse it back.
		/// </summary>
		private void DataGridViewAttach_File_CellClick(System.Object sender, DataGridViewCellEventArgs e)
		{
			if (e.RowIndex < 0) return;
			lbEditRowIndex.Text = e.RowIndex.ToString();
			var row = this.Attach_FileTable.Rows[e.RowIndex];
			string Doc_Type_Name = Conversions.ToString(row["Doc_Type_Name"]);
			string Doc_Kind_Name = Conversions.ToString(row["Doc_Kind_Name"]);
			// Names longer than 20 characters get a line break after the 20th character so the
			// labels wrap. For example, a 25-character name becomes 20 characters, a break, then 5
			// characters.
			if (Doc_Type_Name.Length > 20) Doc_Type_Name = Doc_Type_Name.Substring(0, 20) + "\r\n" + Doc_Type_Name.Substring(20, (Doc_Type_Name.Length - 20));
			if (Doc_Kind_Name.Length > 20) Doc_Kind_Name = Doc_Kind_Name.Substring(0, 20) + "\r\n" + Doc_Kind_Name.Substring(20, (Doc_Kind_Name.Length - 20));

			this.LabelDoc_Kind_Name.Text = Doc_Kind_Name;
			this.LabelDoc_Type_Name.Text = Doc_Type_Name;
			this.LabelRowCount.Text = Conversions.ToString(row["RowCount"]);
			// Binds the detail grid to the row's own child table, so edits to EditFile_Name show
			// in that grid at once.
			EditFile_Name = (DataTable)row["File_Name"];
			this.DataGridViewAttach_FileD.DataSource = this.EditFile_Name;
		}

		private void Attach_FileAdd_Click(System.Object sender, EventArgs e)
		{
			if (this.OpenFileDialog2.ShowDialog() == DialogResult.OK)
			{
				// If no row has been clicked yet, a fresh standalone table with the same single
				// column is created to collect the files.
				if (EditFile_Name == null)
				{
					EditFile_Name = new System.Data.DataTable();
					EditFile_Name.Columns.Add(new System.Data.DataColumn("File_Name", typeof(string)));
				}

				string[] fileNames = OpenFileDialog2.FileNames;
				for (int i = 0; i < fileNames.Length; i++)
				{
					var fileName = fileNames[i];
					var row = EditFile_Name.NewRow();
					row["File_Name"] = fileName;
					EditFile_Name.Rows.Add(row);
				}

				// The row receives a copy, not EditFile_Name itself. FileCount is refreshed from
				// the same count after every add.
				Attach_FileTable.Rows[int.Parse(lbEditRowIndex.Text)]["File_Name"] = this.EditFile_Name.Copy();
				Attach_FileTable.Rows[int.Parse(lbEditRowIndex.Text)]["FileCount"] = this.EditFile_Name.Rows.Count;
			}
		}

		private void DataGridViewAttach_FileD_CellClick(System.Object sender, DataGridViewCellEventArgs e)
		{
			if (e.RowIndex < 0) return;
			// Only clicks in column 0 remove a file. The row's table and count are then replaced
			// again from EditFile_Name.
			if (e.ColumnIndex == 0)
			{
				EditFile_Name.Rows.RemoveAt(e.RowIndex);
				Attach_FileTable.Rows[int.Parse(lbEditRowIndex.Text)]["File_Name"] = this.EditFile_Name.Copy();
				Attach_FileTable.Rows[int.Parse(lbEditRowIndex.Text)]["FileCount"] = this.EditFile_Name.Rows.Count;
			}
		}

		private void DataGridViewAttach_FileM_DataBindingComplete(System.Object sender, DataGridViewBindingCompleteEventArgs e)
		{
			foreach (DataGridViewRow dr0 in this.DataGridViewAttach_FileM.Rows)
			{
				// FileCount must hold integer text, or int.Parse throws. Rows with at least one
				// file are shaded PowderBlue.
				int Count = int.Parse(Conversions.ToString(dr0.Cells["FileCount"].Value));
				if (Count > 0)
				{
					dr0.Cells["FileCount"].Style.BackColor = Color.PowderBlue;
				}
				else
				{
					dr0.Cells["FileCount"].Style.BackColor = Color.White;
				}
			}
		}

		private void DataGridViewAttach_FileD_DataBindingComplete(System.Object sender, DataGridViewBindingCompleteEventArgs e)
		{
			foreach (DataGridViewRow dr0 in this.DataGridViewAttach_FileD.Rows)
			{
				string FileName = Conversions.ToString(dr0.Cells["File_NameD"].Value);
				// Shows only the text after the last backslash. For example, a path ending in
				// \docs\a.pdf shows a.pdf. A name without a backslash is shown unchanged.
				if (FileName.LastIndexOf("\\") > -1) FileName = FileName.Substring((FileName.LastIndexOf("\\") + 1), (FileName.Length - (FileName.LastIndexOf("\\") + 1)));
				dr0.Cells["FileSortName"].Value = FileName;
			}
		}

		private void 更新UToolStripMenuItem_Click(System.Object sender, EventArgs e)
		{
			try
			{
				using (var FileSvr = new ZENRANIX.WebReference.FileSyncWebService())
				{
					// An empty or null answer from the service ends the check silently. Any other
					// trimmed value that differs from APVERSION, whether higher or not, offers an
					// update.
					string APVersion = FileSvr.GetScalarQueryVersionByAPName(this.APNAME);
					if (string.IsNullOrEmpty(APVersion)) return;
					if (!this.APVERSION.Trim().Equals(APVersion.Trim()))
					{
						if (MessageBox.Show("有新版的程式!!，您是否願意更新", "有新版的程式!!", MessageBoxButtons.YesNo, MessageBoxIcon.Information) == DialogResult.Yes)
							Process.Start("iexplore.exe", "http://203.0.113.10/app");
					}
					else
					{
						MessageBox.Show("您的程式目前已經是最新版!!", "您的程式目前已經是最新版!!", MessageBoxButtons.OK, MessageBoxIcon.Information);
					}
				}
			}
			catch (Exception)
			{
				// Any exception from creating or calling the web service ends here.
				MessageBox.Show("網路連線發生錯誤!!", "網路連線發生錯誤!!", MessageBoxButtons.OK, MessageBoxIcon.Information);
			}

		}

		private void TextBoxCCC_Code_TextChanged(System.Object sender, EventArgs e)
		{
		}

		private void TextBoxAPPLY_NO_Leave(object sender, System.EventArgs e)
		{
			// For application kind "9" the number must start with V and be exactly 13 characters.
			// Otherwise a message is shown and focus returns to the box.
			if (this.strAPPLY_KIND.Equals("9"))
			{
				if ((this.TextBoxAPPLY_NO.Text.IndexOf("V") != 0) | (!(this.TextBoxAPPLY_NO.Text.Length == 13)))
				{
					MessageBox.Show("輸入格是錯誤，請輸入英文或數字!!", "輸入格是錯誤，請輸入英文或數字!!", MessageBoxButtons.OK, MessageBoxIcon.Information);
					this.TextBoxAPPLY_NO.Focus();
				}
			}
		}

		private void TextBoxAPPLY_NO_TextChanged(object sender, System.EventArgs e)
		{
			// Setting Text moves the caret to the start, so it is moved back to the end. The
			// second TextChanged this causes finds the text already upper case and stops there.
			this.TextBoxAPPLY_NO.Text = this.TextBoxAPPLY_NO.Text.ToUpper();
			this.TextBoxAPPLY_NO.SelectionStart = this.TextBoxAPPLY_NO.Text.Length;
		}

		private void TextBoxAGENT_SALEAgent_ApplyNo_TextChanged(object sender, System.EventArgs e)
		{
			this.TextBoxAGENT_SALEAgent_ApplyNo.Text = this.TextBoxAGENT_SALEAgent_ApplyNo.Text.ToUpper();
			this.TextBoxAGENT_SALEAgent_ApplyNo.SelectionStart = this.TextBoxAGENT_SALEAgent_ApplyNo.Text.Length;
		}

		private string cccCodeFormatString(string value)
		{
			string outReturn = string.Empty;
			// The value must have at least 11 characters, split 4, 2, 2, 2, 1, and anything after
			// that is an extension. cccCodeMark needs at least 4 characters, or 5 when there is an
			// extension. For example, 1234567890123 becomes 1234, m0, 56, m1, 78, m2, 90, m3, 1,
			// m4, 23, where m0 to m4 are the mark characters.
			string cccC = value.Substring(0, 4);
			string cccO = value.Substring(4, 2);
			string cccMM = value.Substring(6, 2);
			string cccMMM = value.Substring(8, 2);
			string cccID = value.Substring(10, 1);
			string cccExtIDString = string.Empty;
			if (value.Length > 11) cccExtIDString = value.Substring(11);
			var charSymbol = this.cccCodeMark.ToCharArray();
			outReturn = cccC + charSymbol[0] + cccO + charSymbol[1] + cccMM + charSymbol[2] + cccMMM + charSymbol[3] + cccID + (string.Compare("", cccExtIDString, false) != 0 ? charSymbol[4] + cccExtIDString : "");

			return outReturn;
		}

		private string removeCccCodeFormatString(string value)
		{
			string outReturn = value;
			// Removes every occurrence of each mark character anywhere in the text. It reverses
			// cccCodeFormatString only while the code itself contains none of those characters.
			var charSymbol = this.cccCodeMark.ToCharArray();
			for (int I = 0; I <= charSymbol.Length - 1; I++)
				outReturn = outReturn.Replace(charSymbol[I].ToString(), "");

			return outReturn;
		}

		private void CheckEmailFormat(object sender, System.EventArgs e)
		{
			// Any TextBox can share this handler because the box is taken from sender. Empty text
			// is skipped, and the text is trimmed before matching.
			var txt = (TextBox)sender;
			if (string.Compare(txt.Text, "", false) != 0)
			{
				// Requires a local part that starts and ends with a letter or digit, one or more
				// dot-ended domain labels, and a final part of at least two letters.
				var resEmail = System.Text.RegularExpressions.Regex.Match(Strings.Trim(txt.Text), "^([0-9a-zA-Z]([-.\\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\\w]*[0-9a-zA-Z]\\.)+[a-zA-Z]{2,})$", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
				if (!resEmail.Success)
				{
					MessageBox.Show("Email輸入格式有誤", "", MessageBoxButtons.OK, MessageBoxIcon.Information);
					txt.Focus();
				}
			}
		}

		private void Label90_Click(System.Object sender, EventArgs e)
		{
		}

		/// <summary>
		/// 擷取Excel檔中新增在DataTable後將DataTable覆值給SERIAL_DATATable
		/// </summary>
		private void Button1_Click(System.Object sender, EventArgs e)
		{
			try
			{
				// Sheet1 is read with HDR=No, so the first row is imported as data too. IMEX=1 is
				// also set in the connection string.
				var OD = new System.Windows.Forms.OpenFileDialog();
				OD.Filter = "Excel files (*.xls)|*.xls";
				OD.FilterIndex = 0;
				if (OD.ShowDialog() != DialogResult.OK)
					return;
				string sPath = OD.FileName;
				var conn = new System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + sPath + ";Extended Properties='Excel 8.0;HDR=No;IMEX=1;'");
				var cmd = new System.Data.OleDb.OleDbCommand("SELECT * FROM [Sheet1$]", conn);
				var da = new System.Data.OleDb.OleDbDataAdapter();
				var dt = new System.Data.DataTable();
				da.SelectCommand = cmd;
				da.Fill(dt);
				for (int i = 0; i <= dt.Rows.Count - 1; i++)
				{
					// Rows are appended to any existing serial rows. Each gets a new GUID, and
					// SERIAL_NO continues from the current row count plus one. SERIAL_S comes from
					// the second column (index 1) of each Excel row.
					var Row = this.myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.NewRow();
					Row["SERIAL_UNID"] = System.Guid.NewGuid().ToString();
					Row["SERIAL_NO"] = Convert.ToString(this.myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Count + 1);
					Row["SERIAL_S"] = dt.Rows[i][1].ToString();
					this.myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Add(Row);
					SERIAL_DATAEditClear();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("發生錯誤!!! " + ex.Message, "發生錯誤!!!", MessageBoxButtons.OK, MessageBoxIcon.Hand);
			}

		}

		private void TabPageFACTORY_DATA_Click(System.Object sender, EventArgs e)
		{

		}
	}
}
