/*
 * Edits three in-memory DataTables held by myFACTORY_DATA and myPRODUCT_DATA: factory rows, CCC
 * code rows and product kind rows. Clicking a grid row or a navigation button loads the matching
 * table row into editor controls, finding it by its UNID string with DataTable.Select. The UNID is
 * kept in a label, and Update and Delete act only while that label is non-empty. Each successful
 * add, save or delete ends with an EditClear call that empties the label, so every change needs a
 * fresh selection. The DataGridViewTo helpers move the grid's current cell and return true only
 * when it moved, and the button handlers reload the editor only on true.
 */
using System;
using System.Windows.Forms;
using System.Data;
using Microsoft.VisualBasic.CompilerServices;

namespace PCS1121
{
	public partial class MainForm : System.Windows.Forms.Form
	{
		#region "FACTORY_DATA"
		/// <summary>
		/// Validates in a fixed order: basic fields first, then certificate checks. The first
		/// failing check shows its warning and returns, leaving the table unchanged.
		/// </summary>
		private void ButtonFACTORY_DATADoUpdate_Click(System.Object sender, System.EventArgs e)
		{
			//請選擇國別代碼
			if (ComboBoxFACTORY_DATA_FACTORY_D1.SelectedIndex == -1)
			{
				MessageBox.Show("國別代碼必填", "國別代碼必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}
			//請輸入廠場名稱(中)
			if (TextBoxFACTORY_DATA_FACTORY_N1.Text.Trim().Length == 0)
			{
				MessageBox.Show("廠場名稱(中)必填", "廠場名稱(中)必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}
			//請輸入廠址(中)
			if (TextBoxFACTORY_DATA_FACTORY_A1.Text.Trim().Length == 0)
			{
				MessageBox.Show("廠址(中)必填", "廠址(中)必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}
			//請選擇驗證登錄申請模式。
			if (ComboBoxFACTORY_DATA_FACTORY_M1.Visible)
			{
				if (ComboBoxFACTORY_DATA_FACTORY_M1.SelectedIndex == -1)
				{
					MessageBox.Show("驗證登錄申請模式必填", "驗證登錄申請模式必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					return;
				}
			}

			// The certificate checks apply to module 3, module 4, or module 7 with a mode other
			// than "6". Because || and && short-circuit, the mode combo's value is read only when
			// module 7 is checked.
			if (RadioButtonModule3.Checked || RadioButtonModule4.Checked || ((RadioButtonModule7.Checked) && (!(ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue.ToString().Equals("6")))))
			{
				//驗證日期小於等於今天，有效期限不可小於今天
				if (System.String.CompareOrdinal(MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text.Trim(), (System.Convert.ToInt32(System.DateTime.Now.ToString("yyyyMMdd")) - 19110000).ToString()) < 0)
				{
					MessageBox.Show("新增失敗(ISO證書已過期)", "新增失敗(ISO證書已過期)", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					return;
				}
				//請填入 有效期限
				if (System.String.IsNullOrEmpty(MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text))
				{
					MessageBox.Show("有效期限", "有效期限", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					return;
				}
				//請填入 品管證書核發機構
				if (System.String.IsNullOrEmpty(TextBoxFACTORY_DATA_FACTORY_O1.Text))
				{
					MessageBox.Show("品管證書核發機構", "品管證書核發機構", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					return;
				}
				//請選擇品管機構國別代碼
				if (ComboBoxFACTORY_DATA_FACTORY_S1.SelectedIndex == -1)
				{
					MessageBox.Show("品管機構國別代碼必填", "品管機構國別代碼必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					return;
				}
				//請選擇品管機構國別代碼
				if (ComboBoxFACTORY_DATA_FACTORY_S1.SelectedIndex == -1)
				{
					MessageBox.Show("品管機構國別代碼必填", "品管機構國別代碼必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					return;
				}

				// Outside the "TW" case, the certificate's country must equal the factory's
				// country, and English name and address become required. The comparison uses the
				// S1 and D1 text boxes, which EditRow fills from the same columns as the combos.
				if (!TextBoxFACTORY_DATA_FACTORY_S1.Text.Trim().Equals("TW"))
				{
					if (!TextBoxFACTORY_DATA_FACTORY_S1.Text.Trim().Equals(TextBoxFACTORY_DATA_FACTORY_D1.Text.Trim()))
					{
						MessageBox.Show("品管證書核發機構所核發之品管證書非本局認可範圍，請逕與品管證書核發機構聯繫或逕洽本局", "品管證書核發機構所核發之品管證書非本局認可範圍，請逕與品管證書核發機構聯繫或逕洽本局", MessageBoxButtons.OK, MessageBoxIcon.Warning);
						return;
					}
					//若國外廠商則要填寫英文
					if (TextBoxFACTORY_DATA_FACTORY_N1E.Text.Trim().Length == 0)
					{
						MessageBox.Show("廠場名稱(英)必填", "廠場名稱(英)必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
						return;
					}
					//若國外廠商則要填寫英文
					if (TextBoxFACTORY_DATA_FACTORY_A1E.Text.Trim().Length == 0)
					{
						MessageBox.Show("廠址必(英)填", "廠址(英)必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
						return;
					}
				}
				else
				{
					// For "TW", an expiry within the next month only warns. With today 20240315
					// the bounds are "1130315" and "1130415", so an expiry of "1130401" shows the
					// reminder, and the save still goes ahead because no return follows.
					if (System.String.CompareOrdinal(MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text.Trim(), (System.Convert.ToInt32(System.DateTime.Now.ToString("yyyyMMdd")) - 19110000).ToString()) > 0)
					{
						//有效期限小於今天加一個月，則提醒用戶
						if (System.String.CompareOrdinal(MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text.Trim(), (System.Convert.ToInt32(System.DateTime.Now.AddMonths(1).ToString("yyyyMMdd")) - 19110000).ToString()) < 0)
						{
							MessageBox.Show("ISO證書有效期限最好為一個月以上，以免ISO證書過期無法進行印證。", "ISO證書有效期限最好為一個月以上，以免ISO證書過期無法進行印證。", MessageBoxButtons.OK, MessageBoxIcon.Warning);
						}
					}
				}
			}

			// Every check above runs even when no row is selected. With an empty UNID label, the
			// handler then stops without any message.
			if (LabelFACTORY_UNID.Text.Trim().Equals(""))
				return;
			// Takes the first row whose FACTORY_UNID equals the label. The [0] index requires that
			// row to still be in the table, or the indexing throws.
			System.Data.DataRow drFACTORY_DATA = myFACTORY_DATA.FACTORY_DATATable.Select("FACTORY_UNID='" + LabelFACTORY_UNID.Text.Trim() + "'")[0];

			drFACTORY_DATA["FACTORY_A"] = TextBoxFACTORY_DATA_FACTORY_A1.Text;
			// The column letters do not follow the control names: FACTORY_P holds the English
			// address and FACTORY_E below holds the English name.
			drFACTORY_DATA["FACTORY_P"] = TextBoxFACTORY_DATA_FACTORY_A1E.Text;
			drFACTORY_DATA["FACTORY_C"] = MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text;
			drFACTORY_DATA["FACTORY_C_DateTime"] = DateTimePickerFACTORY_DATA_FACTORY_C1.Value;
			drFACTORY_DATA["FACTORY_D"] = ComboBoxFACTORY_DATA_FACTORY_D1.SelectedValue;
			drFACTORY_DATA["FACTORY_S"] = ComboBoxFACTORY_DATA_FACTORY_S1.SelectedValue;
			drFACTORY_DATA["FACTORY_N"] = TextBoxFACTORY_DATA_FACTORY_N1.Text;
			drFACTORY_DATA["FACTORY_E"] = TextBoxFACTORY_DATA_FACTORY_N1E.Text;
			// The issuing body from the O1 combo is stored twice: its value goes to FACTORY_O and
			// its displayed text to FACTORY_L.
			drFACTORY_DATA["FACTORY_O"] = ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue;
			drFACTORY_DATA["FACTORY_L"] = ComboBoxFACTORY_DATA_FACTORY_O1.Text;
			drFACTORY_DATA["FACTORY_R"] = TextBoxFACTORY_DATA_FACTORY_R1.Text;
			drFACTORY_DATA["FACTORY_U"] = TextBoxFACTORY_DATA_FACTORY_U1.Text;
			// A hidden mode combo stores an empty string, not DBNull. As a result, EditRow will
			// later assign "" as the combo's SelectedValue instead of skipping it.
			if (ComboBoxFACTORY_DATA_FACTORY_M1.Visible)
				drFACTORY_DATA["FACTORY_M"] = ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue;
			else
			{
				drFACTORY_DATA["FACTORY_M"] = "";
			}

			FACTORY_DATAEditClear();
		}
		private void ButtonFACTORY_DATADoDelete_Click(System.Object sender, System.EventArgs e)
		{
			// Both conditions are evaluated because | does not short-circuit. Either an empty
			// table or no selected UNID makes the delete a no-op.
			if (myFACTORY_DATA.FACTORY_DATATable.Rows.Count == 0 | LabelFACTORY_UNID.Text.Trim().Equals(""))
				return;
			System.Data.DataRow drFACTORY_DATA = myFACTORY_DATA.FACTORY_DATATable.Select("FACTORY_UNID='" + LabelFACTORY_UNID.Text.Trim() + "'")[0];
			// Rows.Remove takes the row out of the collection rather than marking it Deleted, so
			// RowState tracking no longer lists it.
			myFACTORY_DATA.FACTORY_DATATable.Rows.Remove(drFACTORY_DATA);
			FACTORY_DATAEditClear();
		}
		private void DataGridViewFACTORY_DATA_RowHeaderMouseClick(System.Object sender, System.Windows.Forms.DataGridViewCellMouseEventArgs e)
		{
			DataGridViewFACTORY_DATAEditRow();
		}
		private void DataGridViewFACTORY_DATA_CellClick(System.Object sender, System.Windows.Forms.DataGridViewCellEventArgs e)
		{
			DataGridViewFACTORY_DATAEditRow();
		}
		/// <summary>
		/// Reads the UNID from the grid's current row and looks the row up in the table by that
		/// key, so the lookup does not depend on the grid's row order.
		/// </summary>
		private void DataGridViewFACTORY_DATAEditRow()
		{
			if (DataGridViewFACTORY_DATA.CurrentRow == null | DataGridViewFACTORY_DATA.Rows.Count == 0)
				return;
			DataGridViewRow currentGridViewRow = DataGridViewFACTORY_DATA.CurrentRow;
			string UNIDString = currentGridViewRow.Cells["FACTORY_UNID"].Value.ToString();
			System.Data.DataRow drFACTORY_DATA = myFACTORY_DATA.FACTORY_DATATable.Select("FACTORY_UNID='" + UNIDString + "'")[0];

			LabelFACTORY_UNID.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_UNID"]);
			TextBoxFACTORY_DATA_FACTORY_A1.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_A"]);
			TextBoxFACTORY_DATA_FACTORY_A1E.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_P"]);
			// Nullable columns are copied only when set. For a DBNull value, the control keeps
			// whatever the previously loaded row put there.
			if (drFACTORY_DATA["FACTORY_C_DateTime"].Equals(DBNull.Value) == false)
				DateTimePickerFACTORY_DATA_FACTORY_C1.Value = Conversions.ToDate(drFACTORY_DATA["FACTORY_C_DateTime"]);
			if (drFACTORY_DATA["FACTORY_C"].Equals(DBNull.Value) == false)
				MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_C"]);

			// The mode comes before the body: choosing a mode reloads the body list and empties it.
			if (drFACTORY_DATA["FACTORY_M"].Equals(DBNull.Value) == false)
			{
				// If selecting the stored mode throws, both the mode combo and its text box are
				// reset instead of being left half-set.
				try
				{
					ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue = drFACTORY_DATA["FACTORY_M"];
					TextBoxFACTORY_DATA_FACTORY_M1.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_M"]);
				}
				catch
				{
					ComboBoxFACTORY_DATA_FACTORY_M1.SelectedValue = -1;
					TextBoxFACTORY_DATA_FACTORY_M1.Text = "";
				}

			}
			if (drFACTORY_DATA["FACTORY_O"].Equals(DBNull.Value) == false)
			{
				ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue = drFACTORY_DATA["FACTORY_O"];
				TextBoxFACTORY_DATA_FACTORY_O1.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_O"]);
			}

			if (drFACTORY_DATA["FACTORY_D"].Equals(DBNull.Value) == false)
			{
				ComboBoxFACTORY_DATA_FACTORY_D1.SelectedValue = drFACTORY_DATA["FACTORY_D"];
				TextBoxFACTORY_DATA_FACTORY_D1.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_D"]);

			}
			if (drFACTORY_DATA["FACTORY_S"].Equals(DBNull.Value) == false)
			{
				ComboBoxFACTORY_DATA_FACTORY_S1.SelectedValue = drFACTORY_DATA["FACTORY_S"];
				TextBoxFACTORY_DATA_FACTORY_S1.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_S"]);
			}
			TextBoxFACTORY_DATA_FACTORY_N1.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_N"]);
			TextBoxFACTORY_DATA_FACTORY_N1E.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_E"]);
			TextBoxFACTORY_DATA_FACTORY_R1.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_R"]);
			TextBoxFACTORY_DATA_FACTORY_U1.Text = Conversions.ToString(drFACTORY_DATA["FACTORY_U"]);
		}
		/// <summary>
		/// Resets the editor controls. The date picker cannot be blank, so it goes to the current
		/// time. The combos go to index -1, which the update checks treat as not chosen.
		/// </summary>
		private void FACTORY_DATAEditClear()
		{
			LabelFACTORY_UNID.Text = "";
			TextBoxFACTORY_DATA_FACTORY_A1.Text = "";
			TextBoxFACTORY_DATA_FACTORY_A1E.Text = "";
			DateTimePickerFACTORY_DATA_FACTORY_C1.Value = System.DateTime.Now;
			TextBoxFACTORY_DATA_FACTORY_M1.Text = "";
			TextBoxFACTORY_DATA_FACTORY_D1.Text = "";
			TextBoxFACTORY_DATA_FACTORY_S1.Text = "";
			TextBoxFACTORY_DATA_FACTORY_N1.Text = "";
			TextBoxFACTORY_DATA_FACTORY_N1E.Text = "";
			TextBoxFACTORY_DATA_FACTORY_O1.Text = "";
			TextBoxFACTORY_DATA_FACTORY_R1.Text = "";
			TextBoxFACTORY_DATA_FACTORY_U1.Text = "";
			MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text = "";
			ComboBoxFACTORY_DATA_FACTORY_D1.SelectedIndex = -1;
			ComboBoxFACTORY_DATA_FACTORY_S1.SelectedIndex = -1;
			ComboBoxFACTORY_DATA_FACTORY_M1.SelectedIndex = -1;
		}
		#endregion
		#region "DataGridView To"
		/// <summary>
		/// Returns false silently when nothing is current, and shows a message and returns false
		/// when already on the first row.
		/// </summary>
		private bool DataGridViewToTop(DataGridView inDataGridView)
		{
			try
			{
				if (inDataGridView.CurrentRow == null)
				{
					return false;
				}
				if (inDataGridView.CurrentRow.Index == 0)
				{
					System.Windows.Forms.MessageBox.Show("已經是首筆資料!!!", "已經是首筆資料!!!", MessageBoxButtons.OK, MessageBoxIcon.Information);
					return false;
				}
				// Column index 1 is used, so the grid needs at least two columns. Any exception,
				// including an out-of-range index, is caught and reported as false.
				inDataGridView.CurrentCell = inDataGridView.Rows[0].Cells[1];
				return true;
			}
			catch (Exception)
			{
				return false;
			}
		}
		/// <summary>
		/// Unlike ToTop, a missing current row here shows the same "no previous" message as being
		/// on the first row.
		/// </summary>
		private bool DataGridViewToPrevious(DataGridView inDataGridView)
		{
			try
			{
				if (inDataGridView.CurrentRow == null)
				{
					System.Windows.Forms.MessageBox.Show("沒有上一筆!!!", "沒有上一筆!!!", MessageBoxButtons.OK, MessageBoxIcon.Information);
					return false;
				}
				if (inDataGridView.CurrentRow.Index > 0)
				{
					inDataGridView.CurrentCell = inDataGridView.Rows[inDataGridView.CurrentRow.Index - 1].Cells[1];
					return true;
				}
				else
				{
					System.Windows.Forms.MessageBox.Show("沒有上一筆!!!", "沒有上一筆!!!", MessageBoxButtons.OK, MessageBoxIcon.Information);
					return false;
				}
			}
			catch (Exception)
			{
				return false;
			}
		}
		/// <summary>
		/// Moves down while the current index is below Rows.Count - 1. With 5 rows, index 3 moves
		/// to 4, and index 4 shows the message instead.
		/// </summary>
		private bool DataGridViewToNext(DataGridView inDataGridView)
		{
			try
			{
				if (inDataGridView.CurrentRow == null)
				{
					System.Windows.Forms.MessageBox.Show("沒有下一筆!!!", "沒有下一筆!!!", MessageBoxButtons.OK, MessageBoxIcon.Information);
					return false;
				}
				if (inDataGridView.CurrentRow.Index < inDataGridView.Rows.Count - 1)
				{
					inDataGridView.CurrentCell = inDataGridView.Rows[inDataGridView.CurrentRow.Index + 1].Cells[1];
					return true;
				}
				else
				{
					System.Windows.Forms.MessageBox.Show("沒有下一筆!!!", "沒有下一筆!!!", MessageBoxButtons.OK, MessageBoxIcon.Information);
					return false;
				}
			}
			catch (Exception)
			{
				return false;
			}
		}
		/// <summary>
		/// The counterpart of ToTop: it moves to the last row, returning false silently when
		/// nothing is current and with a message when already there.
		/// </summary>
		private bool DataGridViewToBottom(DataGridView inDataGridView)
		{
			try
			{
				if (inDataGridView.CurrentRow == null)
				{
					return false;
				}
				if (inDataGridView.CurrentRow.Index == inDataGridView.Rows.Count - 1)
				{
					System.Windows.Forms.MessageBox.Show("已經是最末筆資料!!!", "已經是最末筆資料!!!", MessageBoxButtons.OK, MessageBoxIcon.Information);
					return false;
				}
				inDataGridView.CurrentCell = inDataGridView.Rows[inDataGridView.Rows.Count - 1].Cells[1];
				return true;
			}
			catch (Exception)
			{
				return false;
			}
		}
		/// <summary>
		/// Rows.Clear removes every row outright rather than marking them Deleted.
		/// </summary>
		private void DataGridViewDoDeleteAll(DataTable inDataTable)
		{
			inDataTable.Rows.Clear();
		}
		#endregion
		#region "CCC_CODE"
		private void ButtonPRODUCT_DATA_CCC_CODEToTop_Click(System.Object sender, System.EventArgs e)
		{
			// The editor is reloaded only when the move succeeded, as for the factory list.
			if ((DataGridViewToTop(DataGridViewCCC_CODE)))
			{
				DataGridViewCCC_CODEEditRow();
			}
		}
		private void ButtonPRODUCT_DATA_CCC_CODEToPrevious_Click(System.Object sender, System.EventArgs e)
		{
			if ((DataGridViewToPrevious(DataGridViewCCC_CODE)))
			{
				DataGridViewCCC_CODEEditRow();
			}
		}
		private void ButtonPRODUCT_DATA_CCC_CODEToNext_Click(System.Object sender, System.EventArgs e)
		{
			if ((DataGridViewToNext(DataGridViewCCC_CODE)))
			{
				DataGridViewCCC_CODEEditRow();
			}
		}
		private void ButtonPRODUCT_DATA_CCC_CODEToBottom_Click(System.Object sender, System.EventArgs e)
		{
			if ((DataGridViewToBottom(DataGridViewCCC_CODE)))
			{
				DataGridViewCCC_CODEEditRow();
			}
		}
		/// <summary>
		/// Clearing the editor after wiping the table empties the UNID label, so no later Update or
		/// Delete looks up a row that is gone.
		/// </summary>
		private void ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll_Click(System.Object sender, System.EventArgs e)
		{
			DataGridViewDoDeleteAll(myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable);
			CCC_CODEEditClear();
		}
		/// <summary>
		/// Requires at least 11 characters after trimming, then appends a row with a fresh GUID
		/// key. The code saved is the untrimmed text passed through cccCodeFormatString.
		/// </summary>
		private void ButtonPRODUCT_DATA_CCC_CODEDoAdd_Click(System.Object sender, System.EventArgs e)
		{
			if (TextBoxCCC_Code.Text.Trim().Length < 11)
			{
				MessageBox.Show("請輸入商品號列最少11碼", "請輸入商品號列最少11碼", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}

			// These seven codes only trigger a warning: break leaves the switch, and the row is
			// still added.
			switch ((TextBoxCCC_Code.Text.Trim()))
			{
				case "85044020003":
				case "85044091007":
				case "85044094004":
				case "85044099900":
				case "85078000103":
				case "85078000906":
				case "85076000009":
					MessageBox.Show("請以修正後(12碼)號列申請", "請以修正後(12碼)號列申請", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					break;
			}

			System.Data.DataRow drCCC_Code = myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.NewRow();
			drCCC_Code["CCC_Code_UNID"] = System.Guid.NewGuid().ToString();
			drCCC_Code["CCC_Code"] = cccCodeFormatString(TextBoxCCC_Code.Text);
			myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows.Add(drCCC_Code);
			CCC_CODEEditClear();
		}
		/// <summary>
		/// Unlike Add, Update rejects only an empty code, so codes shorter than 11 characters pass
		/// here. It rewrites the code column of the row named by the UNID label and keeps the row's
		/// key.
		/// </summary>
		private void ButtonPRODUCT_DATA_CCC_CODEDoUpdate_Click(System.Object sender, System.EventArgs e)
		{
			if (TextBoxCCC_Code.Text.Trim().Length == 0)
			{
				MessageBox.Show("請輸入商品號列", "請輸入商品號列", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}

			// Same warning list as Add, and again it does not stop the update.
			switch ((TextBoxCCC_Code.Text.Trim()))
			{
				case "85044020003":
				case "85044091007":
				case "85044094004":
				case "85044099900":
				case "85078000103":
				case "85078000906":
				case "85076000009":
					MessageBox.Show("請以修正後(12碼)號列申請", "請以修正後(12碼)號列申請", MessageBoxButtons.OK, MessageBoxIcon.Warning);
					break;
			}

			if (LabelCCC_Code_UNID.Text.Trim().Equals(""))
				return;
			System.Data.DataRow drCCC_Code = myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Select("CCC_Code_UNID='" + LabelCCC_Code_UNID.Text.Trim() + "'")[0];
			drCCC_Code["CCC_Code"] = cccCodeFormatString(TextBoxCCC_Code.Text);
			CCC_CODEEditClear();
		}
		/// <summary>
		/// Removes the row named by the UNID label outright, and does nothing when no row is
		/// selected.
		/// </summary>
		private void ButtonPRODUCT_DATA_CCC_CODEDoDelete_Click(System.Object sender, System.EventArgs e)
		{
			if (LabelCCC_Code_UNID.Text.Trim().Equals(""))
				return;
			System.Data.DataRow drCCC_Code = myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Select("CCC_Code_UNID='" + LabelCCC_Code_UNID.Text.Trim() + "'")[0];
			myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows.Remove(drCCC_Code);
			CCC_CODEEditClear();
		}
		private void DataGridViewCCC_CODE_RowHeaderMouseClick(System.Object sender, System.Windows.Forms.DataGridViewCellMouseEventArgs e)
		{
			DataGridViewCCC_CODEEditRow();
		}
		private void DataGridViewCCC_CODE_CellClick(System.Object sender, System.Windows.Forms.DataGridViewCellEventArgs e)
		{
			DataGridViewCCC_CODEEditRow();
		}
		/// <summary>
		/// Fills the UNID label and code box from the table row whose key matches the grid's
		/// current row. The stored code is shown through removeCccCodeFormatString, while Add and
		/// Update store it through cccCodeFormatString.
		/// </summary>
		private void DataGridViewCCC_CODEEditRow()
		{
			if (DataGridViewCCC_CODE.CurrentRow == null | DataGridViewCCC_CODE.Rows.Count == 0)
				return;
			DataGridViewRow currentGridViewRow = DataGridViewCCC_CODE.CurrentRow;
			string UNIDString = currentGridViewRow.Cells["CCC_Code_UNID"].Value.ToString();
			System.Data.DataRow drCCC_Code = myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Select("CCC_Code_UNID='" + UNIDString + "'")[0];

			LabelCCC_Code_UNID.Text = Conversions.ToString(drCCC_Code["CCC_Code_UNID"]);
			TextBoxCCC_Code.Text = removeCccCodeFormatString(Conversions.ToString(drCCC_Code["CCC_Code"]));
		}
		private void CCC_CODEEditClear()
		{
			LabelCCC_Code_UNID.Text = "";
			TextBoxCCC_Code.Text = "";
		}
		#endregion
		#region "PROD_KIND"
		/// <summary>
		/// The product kind list uses the same navigation helpers. Each button reloads the editor
		/// only when the helper reports a move.
		/// </summary>
		private void ButtonPRODUCT_DATA_PROD_KINDToTop_Click(System.Object sender, System.EventArgs e)
		{
			if ((DataGridViewToTop(DataGridViewPROD_KIND)))
			{
				DataGridViewPROD_KINDEditRow();
			}
		}
		private void ButtonPRODUCT_DATA_PROD_KINDToPrevious_Click(System.Object sender, System.EventArgs e)
		{
			if ((DataGridViewToPrevious(DataGridViewPROD_KIND)))
			{
				DataGridViewPROD_KINDEditRow();
			}
		}
		private void ButtonPRODUCT_DATA_PROD_KINDToNext_Click(System.Object sender, System.EventArgs e)
		{
			if ((DataGridViewToNext(DataGridViewPROD_KIND)))
			{
				DataGridViewPROD_KINDEditRow();
			}
		}
		private void ButtonPRODUCT_DATA_PROD_KINDToBottom_Click(System.Object sender, System.EventArgs e)
		{
			if ((DataGridViewToBottom(DataGridViewPROD_KIND)))
			{
				DataGridViewPROD_KINDEditRow();
			}
		}
		/// <summary>
		/// Empties the product kind table and then its editor, in the same order as the CCC code
		/// list.
		/// </summary>
		private void ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll_Click(System.Object sender, System.EventArgs e)
		{
			DataGridViewDoDeleteAll(myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable);
			PROD_KINDEditClear();
		}
		#endregion
	}
}
