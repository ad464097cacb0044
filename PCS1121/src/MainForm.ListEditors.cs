/*
 * Adds, updates and deletes rows in the in-memory DataTables held by myPRODUCT_DATA and
 * myCASECHANGE_DATA, driven by buttons and grid clicks. An add first checks the required inputs
 * and stops with a warning box if one is missing. It then builds a detached row, gives it a new
 * GUID string as its id, copies the editor controls into it and appends it to the table. Update
 * and delete find their row through a DataTable.Select filter on the id held in a label, and do
 * nothing while that label is blank. After a successful action the editor controls are cleared,
 * and the grids bound to these tables show the change.
 */
using System;
using System.Data;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace PCS1121
{
    /// <summary>The editors of the lists whose add, update or delete the other parts lack, in the pattern of TRANS_DATA.</summary>
    public partial class MainForm : Form
    {
        #region "PROD_KIND"
        /// <summary>
        /// Rejects the add when no category is chosen in the combo, although the stored category
        /// text is read from the text box.
        /// </summary>
        private void ButtonPRODUCT_DATA_PROD_KINDDoAdd_Click(object sender, EventArgs e)
        {
            if (ComboBoxPROD_Kind.SelectedIndex == -1)
            {
                MessageBox.Show("產品類別必填", "產品類別必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            // NewRow gives a row with the table's columns that stays detached until Rows.Add, so
            // the id and value are filled in before the row becomes visible in the grid.
            DataRow newDataRow = myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.NewRow();
            newDataRow["PROD_UNID"] = Guid.NewGuid().ToString();
            newDataRow["PROD_Kind"] = TextBoxPROD_Kind.Text;
            myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows.Add(newDataRow);
            PROD_KINDEditClear();
        }

        private void ButtonPRODUCT_DATA_PROD_KINDDoUpdate_Click(object sender, EventArgs e)
        {
            if (ComboBoxPROD_Kind.SelectedIndex == -1)
            {
                MessageBox.Show("產品類別必填", "產品類別必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            // A blank id label means no row has been picked for editing, so the update quietly
            // does nothing.
            if (LabelPROD_UNID.Text.Trim().Equals(""))
                return;
            // Select returns every row whose PROD_UNID equals the label text and [0] takes the
            // first; the row is changed in place, so nothing is re-added.
            DataRow editDataRow = myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Select("PROD_UNID='" + LabelPROD_UNID.Text.Trim() + "'")[0];
            editDataRow["PROD_Kind"] = TextBoxPROD_Kind.Text;
            PROD_KINDEditClear();
        }

        private void ButtonPRODUCT_DATA_PROD_KINDDoDelete_Click(object sender, EventArgs e)
        {
            if (LabelPROD_UNID.Text.Trim().Equals(""))
                return;
            // Rows.Remove takes the row out of the table at once rather than marking it Deleted,
            // so no deleted row state remains in the table afterwards.
            DataRow thisDataRow = myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Select("PROD_UNID='" + LabelPROD_UNID.Text.Trim() + "'")[0];
            myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows.Remove(thisDataRow);
            PROD_KINDEditClear();
        }

        private void DataGridViewPROD_KIND_CellClick(object sender, DataGridViewCellEventArgs e)
        {
            // Both a cell click and a row header click load the same current row into the editor.
            DataGridViewPROD_KINDEditRow();
        }

        private void DataGridViewPROD_KIND_RowHeaderMouseClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            DataGridViewPROD_KINDEditRow();
        }
        #endregion

        #region "SERIAL_DATA"
        private void ButtonSERIAL_DATADoAdd_Click(object sender, EventArgs e)
        {
            if (TextBoxSERIAL_S.Text.Trim().Length == 0)
            {
                MessageBox.Show("系列型號必填", "系列型號必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            DataRow newDataRow = myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.NewRow();
            newDataRow["SERIAL_UNID"] = Guid.NewGuid().ToString();
            // The number is one past the row count taken before Add: with 2 rows already present,
            // the new SERIAL_NO is "3".
            newDataRow["SERIAL_NO"] = Convert.ToString(myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Count + 1);
            newDataRow["SERIAL_S"] = TextBoxSERIAL_S.Text;
            myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Add(newDataRow);
            SERIAL_DATAEditClear();
        }

        private void ButtonSERIAL_DATADoDeleteAll_Click(object sender, EventArgs e)
        {
            // Empties the whole serial table through the shared helper, then resets the editor.
            DataGridViewDoDeleteAll(myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable);
            SERIAL_DATAEditClear();
        }
        #endregion

        #region "REPORT_DATA"
        private void ButtonREPORT_DATADoAdd_Click(object sender, EventArgs e)
        {
            // Both fields must be non-blank after trimming; the lab code is checked first, so at
            // most one warning shows per click, while the untrimmed text is what gets stored.
            if (TextBoxREPORT_L.Text.Trim().Length == 0)
            {
                MessageBox.Show("試驗室代碼必填", "試驗室代碼必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            if (TextBoxREPORT_R.Text.Trim().Length == 0)
            {
                MessageBox.Show("報告號碼必填", "報告號碼必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            DataRow newDataRow = myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.NewRow();
            newDataRow["REPORT_UNID"] = Guid.NewGuid().ToString();
            newDataRow["REPORT_L"] = TextBoxREPORT_L.Text;
            newDataRow["REPORT_R"] = TextBoxREPORT_R.Text;
            myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable.Rows.Add(newDataRow);
            REPORT_DATAEditClear();
        }

        private void ButtonREPORT_DATADoDeleteAll_Click(object sender, EventArgs e)
        {
            DataGridViewDoDeleteAll(myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable);
            REPORT_DATAEditClear();
        }

        /// <summary>
        /// SelectedIndex -1 leaves the lab combo with no item chosen, as it is after form load.
        /// </summary>
        private void REPORT_DATAEditClear()
        {
            TextBoxREPORT_L.Text = "";
            TextBoxREPORT_R.Text = "";
            ComboBoxREPORT_L.SelectedIndex = -1;
        }
        #endregion

        #region "CERT_DATA"
        private void ButtonCERT_DATADoAdd_Click(object sender, EventArgs e)
        {
            // Add and update share VerifyCERT_DATAEdit and CERT_DATAEditToRow, so both apply the
            // same checks and write the same six columns.
            if (!VerifyCERT_DATAEdit())
                return;
            DataRow newDataRow = myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.NewRow();
            newDataRow["CERT_UNID"] = Guid.NewGuid().ToString();
            CERT_DATAEditToRow(newDataRow);
            myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows.Add(newDataRow);
            CERT_DATAEditClear();
        }

        private void ButtonCERT_DATADoUpdate_Click(object sender, EventArgs e)
        {
            // Validation runs before the id check, so a missing field still raises its warning
            // even when no row is selected.
            if (!VerifyCERT_DATAEdit() || LabelCERT_UNID.Text.Trim().Equals(""))
                return;
            DataRow editDataRow = myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Select("CERT_UNID='" + LabelCERT_UNID.Text.Trim() + "'")[0];
            CERT_DATAEditToRow(editDataRow);
            CERT_DATAEditClear();
        }

        private void ButtonCERT_DATADoDelete_Click(object sender, EventArgs e)
        {
            if (LabelCERT_UNID.Text.Trim().Equals(""))
                return;
            DataRow thisDataRow = myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Select("CERT_UNID='" + LabelCERT_UNID.Text.Trim() + "'")[0];
            myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Rows.Remove(thisDataRow);
            CERT_DATAEditClear();
        }

        private void DataGridViewCERT_DATA_CellClick(object sender, DataGridViewCellEventArgs e)
        {
            DataGridViewCERT_DATAEditRow();
        }

        private void DataGridViewCERT_DATA_RowHeaderMouseClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            DataGridViewCERT_DATAEditRow();
        }

        /// <summary>
        /// Shows the warning of the first check that fails and returns false; the certificate type
        /// must be chosen in the combo and the number must be non-blank after trimming.
        /// </summary>
        private bool VerifyCERT_DATAEdit()
        {
            if (ComboBoxCERT_T.SelectedIndex == -1)
            {
                MessageBox.Show("證書種類必填", "證書種類必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return false;
            }
            if (TextBoxCERT_N.Text.Trim().Length == 0)
            {
                MessageBox.Show("證書號碼必填", "證書號碼必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return false;
            }
            return true;
        }

        /// <summary>
        /// The text column and the DateTime column of each date come from separate controls, so
        /// this method does not derive one from the other.
        /// </summary>
        private void CERT_DATAEditToRow(DataRow row)
        {
            row["CERT_T"] = TextBoxCERT_T.Text;
            row["CERT_N"] = TextBoxCERT_N.Text;
            row["CERT_D"] = MaskedTextBoxCERT_D.Text;
            row["CERT_E"] = MaskedTextBoxCERT_E.Text;
            row["CERT_D_DateTime"] = DateTimePickerCERT_D.Value;
            row["CERT_E_DateTime"] = DateTimePickerCERT_E.Value;
        }

        /// <summary>
        /// Returns early when the grid has no rows or no current row; otherwise it reads the id
        /// from the current grid row and loads the matching table row into the editor.
        /// </summary>
        private void DataGridViewCERT_DATAEditRow()
        {
            if (DataGridViewCERT_DATA.CurrentRow == null | DataGridViewCERT_DATA.Rows.Count == 0)
                return;
            string UNIDString = DataGridViewCERT_DATA.CurrentRow.Cells["CERT_UNID"].Value.ToString();
            DataRow thisDataRow = myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable.Select("CERT_UNID='" + UNIDString + "'")[0];
            // Filling the id label here is what lets the update and delete handlers find this row
            // later.
            LabelCERT_UNID.Text = Conversions.ToString(thisDataRow["CERT_UNID"]);
            TextBoxCERT_T.Text = Conversions.ToString(thisDataRow["CERT_T"]);
            TextBoxCERT_N.Text = Conversions.ToString(thisDataRow["CERT_N"]);
            MaskedTextBoxCERT_D.Text = Conversions.ToString(thisDataRow["CERT_D"]);
            MaskedTextBoxCERT_E.Text = Conversions.ToString(thisDataRow["CERT_E"]);
        }

        /// <summary>
        /// Also blanks the id label, so after any add, update or delete the update and delete
        /// buttons do nothing until a row is picked again.
        /// </summary>
        private void CERT_DATAEditClear()
        {
            LabelCERT_UNID.Text = "";
            TextBoxCERT_T.Text = "";
            ComboBoxCERT_T.SelectedIndex = -1;
            TextBoxCERT_N.Text = "";
            MaskedTextBoxCERT_D.Text = "";
            MaskedTextBoxCERT_E.Text = "";
        }
        #endregion

        #region "CASECHANGE_DATA"
        private void ButtonCASECHANGE_DATADoAdd_Click(object sender, EventArgs e)
        {
            // Add and update both require a change item chosen in the combo; update also needs a
            // selected row id.
            if (ComboBoxCASECHANGE_C.SelectedIndex == -1)
            {
                MessageBox.Show("變更項目必填", "變更項目必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            DataRow newDataRow = myCASECHANGE_DATA.CASECHANGE_DATATable.NewRow();
            newDataRow["CASECHANGE_UNID"] = Guid.NewGuid().ToString();
            CASECHANGE_DATAEditToRow(newDataRow);
            myCASECHANGE_DATA.CASECHANGE_DATATable.Rows.Add(newDataRow);
            CASECHANGE_DATAEditClear();
        }

        private void ButtonCASECHANGE_DATADoUpdate_Click(object sender, EventArgs e)
        {
            if (ComboBoxCASECHANGE_C.SelectedIndex == -1)
            {
                MessageBox.Show("變更項目必填", "變更項目必填", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            if (LabelCASECHANGE_UNID.Text.Trim().Equals(""))
                return;
            DataRow editDataRow = myCASECHANGE_DATA.CASECHANGE_DATATable.Select("CASECHANGE_UNID='" + LabelCASECHANGE_UNID.Text.Trim() + "'")[0];
            CASECHANGE_DATAEditToRow(editDataRow);
            CASECHANGE_DATAEditClear();
        }

        /// <summary>
        /// CASECHANGE_C is taken from the text box, while CASECHANGE_S is taken from the text the
        /// combo displays.
        /// </summary>
        private void CASECHANGE_DATAEditToRow(DataRow row)
        {
            row["CASECHANGE_C"] = TextBoxCASECHANGE_C.Text;
            row["CASECHANGE_S"] = ComboBoxCASECHANGE_C.Text;
            row["CASECHANGE_B"] = TextBoxCASECHANGE_B.Text;
            row["CASECHANGE_A"] = TextBoxCASECHANGE_A.Text;
        }
        #endregion
    }
}
