/*
 * Handles the editors for three detail tables (case changes, transfer certificate numbers and
 * agent serials) and the File menu commands: New, Save, Save As and Close. Each detail editor
 * works the same way: a grid click copies the chosen row into edit controls, a hidden label keeps
 * that row's UNID, and Add, Update and Delete change the backing DataTable by looking rows up with
 * that UNID, then clear the editor. Saving runs a fixed chain of Verify checks and then writes
 * every section to one .pcs file in a set order. The file path is kept in both
 * OpenFileDialog1.FileName and SaveFileDialog1.FileName, and these two names act as the "current
 * document" that Save, Save As, New and Close read and reset. ReadTO_ORG and WriteTO_ORG load and
 * store the TO_ORG key=value line of that file.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.IO;
using System.Text;
using System.Windows.Forms;
namespace PCS1121
{
    public partial class MainForm : Form
    {

        /// <summary>
        /// An empty UNID label means no row is loaded, so the click does nothing. Otherwise the row
        /// is found by its UNID with DataTable.Select, the first match is removed from the table,
        /// and the editor is cleared so the label no longer holds the UNID of a row that is gone.
        /// </summary>
        private void ButtonCASECHANGE_DATADoDelete_Click(object sender, EventArgs e)
        {
            if (LabelCASECHANGE_UNID.Text.Trim().Equals(""))
                return;
            DataRow thisDataRow = this.myCASECHANGE_DATA.CASECHANGE_DATATable.Select("CASECHANGE_UNID='" + LabelCASECHANGE_UNID.Text.Trim() + "'")[0];
            this.myCASECHANGE_DATA.CASECHANGE_DATATable.Rows.Remove(thisDataRow);
            this.CASECHANGE_DATAEditClear();
        }

        /// <summary>
        /// Both the row header click and the cell click go to the same loader, so clicking anywhere
        /// on a row loads it into the editor.
        /// </summary>
        private void DataGridViewCASECHANGE_DATA_RowHeaderMouseClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            this.DataGridViewCASECHANGE_DATAEditRow();
        }

        private void DataGridViewCASECHANGE_DATA_CellClick(object sender, DataGridViewCellEventArgs e)
        {
            this.DataGridViewCASECHANGE_DATAEditRow();
        }

        /// <summary>
        /// Loads the grid's current row into the case-change editor. It reads the UNID from the
        /// grid cell and then fetches the DataRow from the backing table by that UNID, so the
        /// editor always shows the table's values. If there is no current row or the grid is empty,
        /// it returns and the editor keeps what it showed before.
        /// </summary>
        private void DataGridViewCASECHANGE_DATAEditRow()
        {
            if (this.DataGridViewCASECHANGE_DATA.CurrentRow == null | this.DataGridViewCASECHANGE_DATA.Rows.Count == 0)
                return;
            var thisRow = this.DataGridViewCASECHANGE_DATA.CurrentRow;
            var thisCASECHANGE_UNID = thisRow.Cells["CASECHANGE_UNID"].Value.ToString();
            DataRow thisDataRow = this.myCASECHANGE_DATA.CASECHANGE_DATATable.Select("CASECHANGE_UNID='" + thisCASECHANGE_UNID + "'")[0];
            this.LabelCASECHANGE_UNID.Text = Conversions.ToString(thisDataRow["CASECHANGE_UNID"]);
            // When CASECHANGE_C is DBNull, neither the combo box nor its text box is touched, so
            // both keep the values from the previously loaded row.
            if (!(DBNull.Value.Equals(thisDataRow["CASECHANGE_C"])))
            {
                // The combo box is matched by value, and the text box shows the same value as
                // text.
                this.ComboBoxCASECHANGE_C.SelectedValue = thisDataRow["CASECHANGE_C"];
                this.TextBoxCASECHANGE_C.Text = DBNull.Value.Equals(thisDataRow["CASECHANGE_C"]) ? "" : Conversions.ToString(thisDataRow["CASECHANGE_C"]);
            }

            this.TextBoxCASECHANGE_B.Text = Conversions.ToString(thisDataRow["CASECHANGE_B"]);
            this.TextBoxCASECHANGE_A.Text = Conversions.ToString(thisDataRow["CASECHANGE_A"]);
        }

        /// <summary>
        /// Clearing the UNID label is what marks "no row loaded", so a later Update or Delete
        /// returns without doing anything until a row is clicked again.
        /// </summary>
        private void CASECHANGE_DATAEditClear()
        {
            this.LabelCASECHANGE_UNID.Text = "";
            // SelectedIndex -1 leaves the combo box with no item selected.
            this.ComboBoxCASECHANGE_C.SelectedIndex = -1;
            this.TextBoxCASECHANGE_C.Text = "";
            this.TextBoxCASECHANGE_B.Text = "";
            this.TextBoxCASECHANGE_A.Text = "";
        }

        /// <summary>
        /// The editor is reloaded only when the move helper succeeded.
        /// </summary>
        private void ButtonTRANS_DATAToTop_Click(object sender, EventArgs e)
        {
            if (this.DataGridViewToTop(this.DataGridViewTRANS_DATA_D))
                this.DataGridViewTRANS_DATAEditRow();
        }

        private void ButtonTRANS_DATAToPrevious_Click(object sender, EventArgs e)
        {
            if (this.DataGridViewToPrevious(this.DataGridViewTRANS_DATA_D))
                this.DataGridViewTRANS_DATAEditRow();
        }

        private void ButtonTRANS_DATAToNext_Click(object sender, EventArgs e)
        {
            if (this.DataGridViewToNext(this.DataGridViewTRANS_DATA_D))
                this.DataGridViewTRANS_DATAEditRow();
        }

        private void ButtonTRANS_DATAToBottom_Click(object sender, EventArgs e)
        {
            if (this.DataGridViewToBottom(this.DataGridViewTRANS_DATA_D))
                this.DataGridViewTRANS_DATAEditRow();
        }

        /// <summary>
        /// Every row of the transfer table is removed through the shared helper. The editor is then
        /// cleared so the label cannot point at a removed row.
        /// </summary>
        private void ButtonTRANS_DATADoDeleteAll_Click(object sender, EventArgs e)
        {
            this.DataGridViewDoDeleteAll(this.myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable);
            this.TRANS_DATAEditClear();
        }

        private void ButtonTRANS_DATADoAdd_Click(object sender, EventArgs e)
        {
            // The 14-character length check is made on trimmed text, and the trimmed text is
            // what gets stored.
            if (!(this.TextBoxTRANS_N.Text.Trim().Length == 14))
            {
                // Nothing is added and the text box keeps its text, so the user can correct it.
                // For example, "12345678901234" passes the check, and " 1234 " trims to 4
                // characters and is rejected.
                MessageBox.Show("原證書號碼需14碼 !", "原證書號碼需14碼", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            else
            {
                // NewRow builds a row with the table's columns, but the row only joins the table
                // at Rows.Add. The fresh GUID string becomes the UNID that the Select lookups use,
                // so each added row gets a distinct key.
                DataRow newDataRow = this.myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.NewRow();
                newDataRow["TRANS_UNID"] = Guid.NewGuid().ToString();
                newDataRow["TRANS_N"] = this.TextBoxTRANS_N.Text.Trim();
                this.myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.Rows.Add(newDataRow);
                this.TRANS_DATAEditClear();
            }
        }

        /// <summary>
        /// The length check comes first. After that a row must be loaded, so a valid 14-character
        /// entry with no row loaded is ignored without any message.
        /// </summary>
        private void ButtonTRANS_DATADoUpdate_Click(object sender, EventArgs e)
        {
            if (!(this.TextBoxTRANS_N.Text.Trim().Length == 14))
            {
                MessageBox.Show("原證書號碼需14碼 !", "原證書號碼需14碼", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            else
            {
                if (LabelTRANS_UNID.Text.Trim().Equals(""))
                    return;
                // The target row is the one whose UNID is in the label, which is the row last
                // loaded into the editor, even if the grid selection has moved since then. The
                // change is made in place on that DataRow.
                DataRow editDataRow = this.myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.Select("TRANS_UNID='" + LabelTRANS_UNID.Text.Trim() + "'")[0];
                editDataRow["TRANS_N"] = this.TextBoxTRANS_N.Text.Trim();
                this.TRANS_DATAEditClear();
            }
        }

        /// <summary>
        /// Uses the same pattern as the case-change delete: an empty label returns, otherwise the
        /// row found by UNID is removed and the editor is cleared.
        /// </summary>
        private void ButtonTRANS_DATADoDelete_Click(object sender, EventArgs e)
        {
            if (LabelTRANS_UNID.Text.Trim().Equals(""))
                return;
            DataRow thisDataRow = this.myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.Select("TRANS_UNID='" + LabelTRANS_UNID.Text.Trim() + "'")[0];
            this.myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.Rows.Remove(thisDataRow);
            this.TRANS_DATAEditClear();
        }

        private void DataGridViewTRANS_DATA_D_RowHeaderMouseClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            this.DataGridViewTRANS_DATAEditRow();
        }

        private void DataGridViewTRANS_DATA_D_CellClick(object sender, DataGridViewCellEventArgs e)
        {
            this.DataGridViewTRANS_DATAEditRow();
        }

        /// <summary>
        /// Works the same way as the case-change loader, but only the UNID and the certificate
        /// number are copied. It returns early when the grid has no current row or no rows.
        /// </summary>
        private void DataGridViewTRANS_DATAEditRow()
        {
            if (this.DataGridViewTRANS_DATA_D.CurrentRow == null | this.DataGridViewTRANS_DATA_D.Rows.Count == 0)
                return;
            var thisRow = this.DataGridViewTRANS_DATA_D.CurrentRow;
            var thisTRANS_UNID = thisRow.Cells["TRANS_UNID"].Value.ToString();
            DataRow thisDataRow = this.myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.Select("TRANS_UNID='" + thisTRANS_UNID + "'")[0];
            this.LabelTRANS_UNID.Text = Conversions.ToString(thisDataRow["TRANS_UNID"]);
            this.TextBoxTRANS_N.Text = Conversions.ToString(thisDataRow["TRANS_N"]);
        }

        private void TRANS_DATAEditClear()
        {
            this.LabelTRANS_UNID.Text = "";
            this.TextBoxTRANS_N.Text = "";
        }

        /// <summary>
        /// These buttons use the same four-button navigation as the transfer grid, applied to the
        /// agent serial grid, and reload the agent editor after a successful move.
        /// </summary>
        private void ButtonAgent_SerialToTop_Click(object sender, EventArgs e)
        {
            if (this.DataGridViewToTop(this.DataGridViewAGENT_SERIAL))
                this.DataGridViewAgent_SerialEditRow();
        }

        private void ButtonAgent_SerialToPrevious_Click(object sender, EventArgs e)
        {
            if (this.DataGridViewToPrevious(this.DataGridViewAGENT_SERIAL))
                this.DataGridViewAgent_SerialEditRow();
        }

        private void ButtonAgent_SerialToNext_Click(object sender, EventArgs e)
        {
            if (this.DataGridViewToNext(this.DataGridViewAGENT_SERIAL))
                this.DataGridViewAgent_SerialEditRow();
        }

        private void ButtonAgent_SerialToBottom_Click(object sender, EventArgs e)
        {
            if (this.DataGridViewToBottom(this.DataGridViewAGENT_SERIAL))
                this.DataGridViewAgent_SerialEditRow();
        }

        /// <summary>
        /// Empties the agent serial table through the shared helper and clears the editor.
        /// </summary>
        private void ButtonAgent_SerialDoDeleteAll_Click(object sender, EventArgs e)
        {
            this.DataGridViewDoDeleteAll(this.myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable);
            this.Agent_SerialEditClear();
        }

        private void ButtonAgent_SerialDoAdd_Click(object sender, EventArgs e)
        {
            // The duplicate check compares the text as it is, so it is case-sensitive and
            // does not trim. "ab" and "AB" are both accepted.
            foreach (DataRow thisrow in this.myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Rows)
            {
                // Convert.ToString turns DBNull into "", so an empty text box counts as a
                // duplicate of a row whose serial is empty or null. With rows "A1" and "B2",
                // entering "B2" shows the warning and adds nothing. An empty entry is otherwise
                // accepted, because there is no emptiness check.
                if (Convert.ToString(thisrow["Agent_Serial"]) == TextBoxAgent_Serial.Text)
                {
                    MessageBox.Show("系列型號已輸入重覆 ", "系列型號已重覆輸入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    return;
                }
            }

            // The serial is stored exactly as typed, untrimmed, under a new GUID key.
            DataRow newDataRow = this.myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.NewRow();
            newDataRow["Agent_UNID"] = Guid.NewGuid().ToString();
            newDataRow["Agent_Serial"] = this.TextBoxAgent_Serial.Text;
            this.myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Rows.Add(newDataRow);
            this.Agent_SerialEditClear();
        }

        /// <summary>
        /// Nothing happens unless a row is loaded. The duplicate loop then scans every row,
        /// including the row being edited, so submitting that row's current value unchanged is
        /// reported as a duplicate and nothing is changed.
        /// </summary>
        private void ButtonAgent_SerialDoUpdate_Click(object sender, EventArgs e)
        {
            if (LabelAgent_UNID.Text.Trim().Equals(""))
                return;
            foreach (DataRow thisrow in this.myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Rows)
            {
                if (Convert.ToString(thisrow["Agent_Serial"]) == TextBoxAgent_Serial.Text)
                {
                    MessageBox.Show("系列型號已輸入重覆 ", "系列型號已重覆輸入", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    return;
                }
            }

            // The row is looked up by the label's UNID and updated in place, then the editor is
            // cleared.
            DataRow editDataRow = this.myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Select("Agent_UNID='" + LabelAgent_UNID.Text.Trim() + "'")[0];
            editDataRow["Agent_Serial"] = this.TextBoxAgent_Serial.Text;
            this.Agent_SerialEditClear();
        }

        /// <summary>
        /// An empty label returns. Otherwise the loaded agent row is removed by its UNID and the
        /// editor is cleared.
        /// </summary>
        private void ButtonAgent_SerialDoDelete_Click(object sender, EventArgs e)
        {
            if (LabelAgent_UNID.Text.Trim().Equals(""))
                return;
            DataRow thisDataRow = this.myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Select("Agent_UNID='" + LabelAgent_UNID.Text.Trim() + "'")[0];
            this.myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Rows.Remove(thisDataRow);
            this.Agent_SerialEditClear();
        }

        private void DataGridViewAGENT_SERIAL_CellClick(object sender, DataGridViewCellEventArgs e)
        {
            this.DataGridViewAgent_SerialEditRow();
        }

        private void DataGridViewAGENT_SERIAL_RowHeaderMouseClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            this.DataGridViewAgent_SerialEditRow();
        }

        /// <summary>
        /// Copies the agent UNID and serial of the grid's current row into the editor. It returns
        /// early when there is no current row or the grid is empty.
        /// </summary>
        private void DataGridViewAgent_SerialEditRow()
        {
            if (this.DataGridViewAGENT_SERIAL.CurrentRow == null | this.DataGridViewAGENT_SERIAL.Rows.Count == 0)
                return;
            var thisRow = this.DataGridViewAGENT_SERIAL.CurrentRow;
            var thisAgent_UNID = thisRow.Cells["Agent_UNID"].Value.ToString();
            DataRow thisDataRow = this.myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable.Select("Agent_UNID='" + thisAgent_UNID + "'")[0];
            this.LabelAgent_UNID.Text = Conversions.ToString(thisDataRow["Agent_UNID"]);
            this.TextBoxAgent_Serial.Text = Conversions.ToString(thisDataRow["Agent_Serial"]);
        }

        private void Agent_SerialEditClear()
        {
            this.LabelAgent_UNID.Text = "";
            this.TextBoxAgent_Serial.Text = "";
        }

        /// <summary>
        /// The bool from SaveFile is ignored here. Messages inside SaveFile are all the user sees.
        /// </summary>
        private void 儲存檔案ToolStripMenuItem_Click(object sender, EventArgs e)
        {
            SaveFile();
        }

        /// <summary>
        /// Returns true only when all twelve checks pass and every Write step finishes without an
        /// exception. It returns false at the first failing check, and the later checks do not run.
        /// It also returns false when the save dialog is cancelled or any write throws. The checks
        /// are the same ones, in the same order, as in doVerify.
        /// </summary>
        private bool SaveFile()
        {
            bool saveFile;
            if (!this.VerifyAPPLY_DATA())
            {
                saveFile = false;
            }
            else if (!(this.VerifyAGENT_SALE()))
            {
                saveFile = false;
            }
            else if (!(this.VerifyAPPROVE_CASE()))
            {
                saveFile = false;
            }
            else if (!(this.VerifyCASECHANGE_DATA()))
            {
                saveFile = false;
            }
            else if (!(this.VerifyDESIGED_DATA()))
            {
                saveFile = false;
            }
            else if (!(this.VerifyPostponeRsp()))
            {
                saveFile = false;
            }
            else if (!(this.VerifyPROD_KIND()))
            {
                saveFile = false;
            }
            else if (!(this.VerifyFACTORY_DATA()))
            {
                saveFile = false;
            }
            else if (!(this.VerifyPRODUCT_DATA()))
            {
                saveFile = false;
            }
            else if (!(this.VerifyCCC_CODE()))
            {
                saveFile = false;
            }
            else if (!(this.VerifySERIAL_DATA()))
            {
                saveFile = false;
            }
            else if (!(this.VerifyTRANS_DATA_M()))
            {
                saveFile = false;
            }
            else
            {
                try
                {
                    string FileName = "";
                    // A filter of "|*.pcs" gives an empty display name with the *.pcs pattern.
                    // Unlike Save As, this path gets no ".pcs" added when the user leaves it out.
                    this.OpenFileDialog1.Filter = "|*.pcs";
                    this.SaveFileDialog1.Filter = "|*.pcs";
                    // A path taken from the open dialog is reused, so Save overwrites the file
                    // that was opened without asking. The save dialog only appears when no file is
                    // open yet. If that dialog is cancelled, FileName stays "", nothing is written
                    // and the save reports no success.
                    if (string.IsNullOrEmpty(this.OpenFileDialog1.FileName))
                    {
                        if (this.SaveFileDialog1.ShowDialog() == DialogResult.OK)
                            FileName = SaveFileDialog1.FileName;
                    }
                    else
                    {
                        FileName = OpenFileDialog1.FileName;
                    }
                    // Both dialogs get the chosen name, even "" after a cancel, so a cancel also
                    // leaves no remembered path. For example: cancel, FileName is "",
                    // File.Exists("") is false, nothing is deleted, and the method returns false.
                    this.SaveFileDialog1.FileName = FileName;
                    this.OpenFileDialog1.FileName = FileName;
                    // The file is deleted first because each section write builds on what is
                    // already in the file, for example WriteTO_ORG reads the whole file and
                    // appends to it.
                    if (File.Exists(FileName))
                        File.Delete(FileName);
                    if (!string.IsNullOrEmpty(FileName))
                    {
                        // This call order fixes the order of sections in the file, ending with
                        // TO_ORG. If a write throws, the catch reports it, and the file holds only
                        // the sections written before that point.
                        WriteAPPLY_KIND(FileName);
                        WriteAPPLY_DATA(FileName);
                        WriteFACTORY_DATA(FileName);
                        WritePRODUCT_DATA(FileName);
                        WriteCCC_CODE(FileName);
                        WriteSERIAL_DATA(FileName);
                        WriteREPORT_DATA(FileName);
                        WriteCERT_DATA(FileName);
                        WritePOSTPONE_CASE(FileName);
                        WriteDESIGED_DATA(FileName);
                        WriteTRANS_DATA_M(FileName);
                        WriteTRANS_DATA_D(FileName);
                        WriteCASECHANGE_DATA(FileName);
                        WriteAPPROVE_CASE(FileName);
                        WritePROD_KIND(FileName);
                        WriteAGENT_SALE(FileName);
                        WriteAGENT_SERIAL(FileName);
                        WriteAttach_File(FileName);
                        WriteTO_ORG(FileName);
                    }
                    else
                        return false;

                    // The success message appears only after every section has been written.
                    MessageBox.Show("存檔成功", "存檔成功: ", MessageBoxButtons.OK, MessageBoxIcon.Information);
                }
                catch (Exception ex)
                {
                    // The exception text is put into the caption argument, and the fixed error
                    // text is the message body.
                    MessageBox.Show("存檔錯誤", "存檔錯誤: " + ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand);
                    return false;
                }

                saveFile = true;
            }

            return saveFile;
        }

        /// <summary>
        /// Always asks for a path, even when a file is already open. It runs the same checks
        /// through doVerify and returns nothing to the caller.
        /// </summary>
        private void 另存新檔ToolStripMenuItem_Click(object sender, EventArgs e)
        {
            if (!doVerify())
                return;
            SaveFileDialog1.Filter = "|*.pcs";
            if (this.SaveFileDialog1.ShowDialog() == DialogResult.OK)
            {
                string FileName = SaveFileDialog1.FileName;
                // The test looks for ".pcs" anywhere in the path. So "report" becomes
                // "report.pcs", while "a.pcs.txt" is kept as it is.
                if (FileName.IndexOf(".pcs") < 0)
                    FileName += ".pcs";
                // Storing the chosen path in both dialogs makes the next Save point to the new
                // file.
                SaveFileDialog1.FileName = FileName;
                OpenFileDialog1.FileName = FileName;
                // Both dialog names are already set before the write, so after a failed write the
                // next Save still targets this new path.
                try
                {
                    // The existing file is deleted because each Write step appends. A delete that
                    // fails is reported by the message box below.
                    if (File.Exists(FileName))
                        File.Delete(FileName);
                    WriteAPPLY_KIND(FileName);
                    WriteAPPLY_DATA(FileName);
                    WriteFACTORY_DATA(FileName);
                    WritePRODUCT_DATA(FileName);
                    WriteCCC_CODE(FileName);
                    WriteSERIAL_DATA(FileName);
                    WriteREPORT_DATA(FileName);
                    WriteCERT_DATA(FileName);
                    WritePOSTPONE_CASE(FileName);
                    WriteDESIGED_DATA(FileName);
                    WriteTRANS_DATA_M(FileName);
                    WriteTRANS_DATA_D(FileName);
                    WriteCASECHANGE_DATA(FileName);
                    WriteAPPROVE_CASE(FileName);
                    WritePROD_KIND(FileName);
                    WriteAGENT_SALE(FileName);
                    WriteAGENT_SERIAL(FileName);
                    WriteAttach_File(FileName);
                    WriteTO_ORG(FileName);
                    MessageBox.Show("存檔成功", "存檔成功: ", MessageBoxButtons.OK, MessageBoxIcon.Information);
                }
                catch (Exception ex)
                {
                    MessageBox.Show("存檔錯誤", "存檔錯誤: " + ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand);
                }
            }
        }

        /// <summary>
        /// Runs the same twelve checks in the same order as SaveFile and stops at the first
        /// failure. It is protected, so derived forms can call it too.
        /// </summary>
        protected bool doVerify()
        {
            if (!this.VerifyAPPLY_DATA())
                return false;
            else if (!(this.VerifyAGENT_SALE()))
                return false;
            else if (!(this.VerifyAPPROVE_CASE()))
                return false;
            else if (!(this.VerifyCASECHANGE_DATA()))
                return false;
            else if (!(this.VerifyDESIGED_DATA()))
                return false;
            else if (!(this.VerifyPostponeRsp()))
                return false;
            else if (!(this.VerifyPROD_KIND()))
                return false;
            else if (!(this.VerifyFACTORY_DATA()))
                return false;
            else if (!(this.VerifyPRODUCT_DATA()))
                return false;
            else if (!(this.VerifyCCC_CODE()))
                return false;
            else if (!(this.VerifySERIAL_DATA()))
                return false;
            else if (!(this.VerifyTRANS_DATA_M()))
                return false;
            return true;
        }

        /// <summary>
        /// Clears the form and both remembered file names without asking about unsaved changes, so
        /// the next Save shows the save dialog.
        /// </summary>
        private void 開啟新檔ToolStripMenuItem_Click(object sender, EventArgs e)
        {
            this.ClearAllControl();
            OpenFileDialog1.FileName = "";
            SaveFileDialog1.FileName = "";
        }

        private void 關閉檔案ToolStripMenuItem_Click(object sender, EventArgs e)
        {
            // On Yes, the form is cleared only when the save succeeds, so a failed check or write
            // leaves the user's data in place. On No, the fields and the dialog file names are
            // cleared, so the next Save asks for a path.
            if (MessageBox.Show("是否存檔??", "是否存檔??", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
            {
                if (SaveFile())
                {
                    this.ClearAllControl();
                    OpenFileDialog1.FileName = "";
                    SaveFileDialog1.FileName = "";
                }
            }
            else
            {
                this.ClearAllControl();
                OpenFileDialog1.FileName = "";
                SaveFileDialog1.FileName = "";
            }
        }

        /// <summary>
        /// Resets every editor control to blank text or no selection, empties each detail table,
        /// and resets the attachment lists. Open and save paths are not touched here, so callers
        /// that want a fresh document clear the dialog names themselves.
        /// </summary>
        private void ClearAllControl()
        {
            this.TextBoxFACTVRE_CODE.Text = "";
            this.ComboBoxTO_ORG.SelectedIndex = -1;
            this.TextBoxAPPLY_NO.Text = "CI";
            this.TextBoxAPPLY_DATACompanyID.Text = "";
            this.TextBoxAPPLY_DATANameChinese.Text = "";
            this.TextBoxAPPLY_DATANameEnglish.Text = "";
            this.TextBoxAPPLY_DATAAddressChinese.Text = "";
            this.TextBoxAPPLY_DATANameOfManager.Text = "";
            this.TextBoxAPPLY_DATANameOfContact.Text = "";
            this.TextBoxAgent_AddressChinese.Text = "";
            this.TextBoxAgent_CompanyID.Text = "";
            this.TextBoxAgent_Email.Text = "";
            this.TextBoxAgent_FaxOfContact.Text = "";
            this.TextBoxAgent_NameChinese.Text = "";
            this.TextBoxAGENT_SALEAgent_AddressChinese.Text = "";
            this.TextBoxAGENT_SALEAgent_ApplyNo.Text = "";
            this.TextBoxAGENT_SALEAgent_CompanyID.Text = "";
            this.TextBoxAGENT_SALEAgent_Email.Text = "";
            this.TextBoxAGENT_SALEAgent_NameChinese.Text = "";
            this.TextBoxAGENT_SALEAgent_NameOfContact.Text = "";
            this.TextBoxAGENT_SALEAgent_NameOfManager.Text = "";
            this.TextBoxAGENT_SALEAgent_ProductName.Text = "";
            this.TextBoxAGENT_SALEAgent_TelOfContact.Text = "";
            this.TextBoxAgent_Serial.Text = "";
            this.TextBoxAgent_TelOfContact.Text = "";
            this.TextBoxAPPLY_DATAAddressChinese.Text = "";
            this.TextBoxAPPLY_DATACompanyID.Text = "";
            this.TextBoxAPPLY_DATAEmail.Text = "";
            this.TextBoxAPPLY_DATAFaxOfContact.Text = "";
            this.TextBoxAPPLY_DATANameChinese.Text = "";
            this.TextBoxAPPLY_DATANameOfContact.Text = "";
            this.TextBoxAPPLY_DATANameOfManager.Text = "";
            this.TextBoxAPPLY_DATATelOfContact.Text = "";
            this.TextBoxAPPLY_NO.Text = "";
            this.TextBoxAPPROVE_CASEAContact.Text = "";
            this.TextBoxAPPROVE_CASEAContactTel.Text = "";
            this.TextBoxAPPROVE_CASEAFax.Text = "";
            this.TextBoxAPPROVE_CASEApprvRsp.Text = "";
            this.TextBoxCASECHANGE_A.Text = "";
            this.TextBoxCASECHANGE_B.Text = "";
            this.TextBoxCASECHANGE_C.Text = "";
            this.TextBoxCASECHANGE_DATAContact.Text = "";
            this.TextBoxCASECHANGE_DATAContactFax.Text = "";
            this.TextBoxCASECHANGE_DATAContactTel.Text = "";
            this.TextBoxCCC_Code.Text = "";
            this.TextBoxCERT_N.Text = "";
            this.TextBoxCERT_T.Text = "";
            this.TextBoxDESIGED_DATAAddressChinese.Text = "";
            this.TextBoxDESIGED_DATACompanyUID.Text = "";
            this.TextBoxDESIGED_DATANameOfManager.Text = "";
            this.TextBoxDESIGED_DATAEmail.Text = "";
            this.TextBoxDESIGED_DATAFaxOfContact.Text = "";
            this.TextBoxDESIGED_DATANameChinese.Text = "";
            this.TextBoxDESIGED_DATANameOfContact.Text = "";
            this.TextBoxDESIGED_DATAProductName.Text = "";
            this.TextBoxDESIGED_DATATelOfContact.Text = "";
            this.TextBoxFACTORY_DATA_FACTORY_A1.Text = "";
            this.TextBoxFACTORY_DATA_FACTORY_A1E.Text = "";
            this.TextBoxFACTORY_DATA_FACTORY_D1.Text = "";
            this.TextBoxFACTORY_DATA_FACTORY_S1.Text = "";
            this.TextBoxFACTORY_DATA_FACTORY_N1.Text = "";
            this.TextBoxFACTORY_DATA_FACTORY_N1E.Text = "";
            this.TextBoxFACTORY_DATA_FACTORY_O1.Text = "";
            this.TextBoxFACTORY_DATA_FACTORY_R1.Text = "";
            this.TextBoxFACTORY_DATA_FACTORY_U1.Text = "";
            this.TextBoxFACTORY_DATA_FACTORY_M1.Text = "";
            this.TextBoxFACTVRE_CODE.Text = "";
            this.TextBoxPostponeRsp.Text = "";
            this.TextBoxPre_Audit.Text = "";
            this.TextBoxPROD_Kind.Text = "";
            this.TextBoxPRODUCT_DATACName.Text = "";
            this.TextBoxPRODUCT_DATAEName.Text = "";
            this.TextBoxPRODUCT_DATAType.Text = "";
            this.TextBoxREPORT_L.Text = "";
            this.TextBoxREPORT_R.Text = "";
            this.TextBoxSERIAL_S.Text = "";
            this.TextBoxTRANS_DATA_MAddressChinese.Text = "";
            this.TextBoxTRANS_DATA_MApplyNo.Text = "";
            this.TextBoxTRANS_DATA_MCompanyUID.Text = "";
            this.TextBoxTRANS_DATA_MFaxOfContact.Text = "";
            this.TextBoxTRANS_DATA_MMail.Text = "";
            this.TextBoxTRANS_DATA_MNameChinese.Text = "";
            this.TextBoxTRANS_DATA_MNameOfContact.Text = "";
            this.TextBoxTRANS_DATA_MNameOfManager.Text = "";
            this.TextBoxTRANS_DATA_MTelOfContact.Text = "";
            this.TextBoxTRANS_N.Text = "";
            this.LabelDoc_Kind_Name.Text = "";
            this.LabelDoc_Type_Name.Text = "";
            this.LabelRowCount.Text = "";
            this.LabelAgent_UNID.Text = "";
            this.LabelCASECHANGE_UNID.Text = "";
            this.LabelCCC_Code_UNID.Text = "";
            this.LabelCERT_UNID.Text = "";
            this.LabelDoc_Kind_Name.Text = "";
            this.LabelDoc_Type_Name.Text = "";
            this.LabelFACTORY_UNID.Text = "";
            this.LabelPROD_UNID.Text = "";
            this.LabelTRANS_UNID.Text = "";
            this.ComboBoxPROD_Kind2.SelectedIndex = -1;
            this.ComboBoxCASECHANGE_C.SelectedIndex = -1;
            this.ComboBoxFACTORY_DATA_FACTORY_D1.SelectedIndex = -1;
            this.ComboBoxFACTORY_DATA_FACTORY_S1.SelectedIndex = -1;
            this.ComboBoxFACTORY_DATA_FACTORY_M1.SelectedIndex = -1;
            this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;
            this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;
            this.ComboBoxPROD_Kind.SelectedIndex = -1;
            this.ComboBoxTO_ORG.SelectedIndex = -1;
            // The detail tables are emptied in place through the same helper the Delete All
            // buttons use, so the table objects themselves stay the same.
            this.DataGridViewDoDeleteAll(this.myFACTORY_DATA.FACTORY_DATATable);
            this.DataGridViewDoDeleteAll(this.myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable);
            this.DataGridViewDoDeleteAll(this.myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable);
            this.DataGridViewDoDeleteAll(this.myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable);
            this.DataGridViewDoDeleteAll(this.myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable);
            this.DataGridViewDoDeleteAll(this.myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable);
            this.DataGridViewDoDeleteAll(this.myCASECHANGE_DATA.CASECHANGE_DATATable);
            this.DataGridViewDoDeleteAll(this.myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable);
            this.DataGridViewDoDeleteAll(this.myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable);
            // Each attachment row keeps a count and a nested DataTable of file names. The count is
            // set back to "0" and the nested table is emptied, but the same table object stays in
            // the row.
            if (this.Attach_FileTable != null)
            {
                foreach (DataRow thisDataRow in this.Attach_FileTable.Rows)
                {
                    thisDataRow["FileCount"] = "0";
                    var thisDataTable = (DataTable)thisDataRow["File_Name"];
                    if (thisDataTable != null)
                        thisDataTable.Rows.Clear();
                    thisDataRow["File_Name"] = thisDataTable;
                }

                // Assigning DataSource again binds the master attachment grid to the reset table.
                this.DataGridViewAttach_FileM.DataSource = this.Attach_FileTable;
            }

            // EditFile_Name is the file list shown in the detail attachment grid. It is emptied
            // and bound to that grid again.
            if (this.EditFile_Name != null)
            {
                this.EditFile_Name.Rows.Clear();
                this.DataGridViewAttach_FileD.DataSource = this.EditFile_Name;
            }
        }

        /// <summary>
        /// Reads the whole file with Encoding.Default, the same encoding WriteTO_ORG writes with.
        /// It uses the first line that contains "TO_ORG" anywhere, not only at the start of the
        /// line.
        /// </summary>
        private void ReadTO_ORG(string filepath)
        {
            string AFTO_ORG;
            string[] filelines = File.ReadAllLines(filepath, Encoding.Default);
            foreach (var aLine in filelines)
            {
                if (aLine.IndexOf("TO_ORG") > -1)
                {
                    AFTO_ORG = aLine.Trim();
                    // Keeps the text after the first "=". "TO_ORG=ABC" gives "ABC". A matching
                    // line with no "=" gives IndexOf -1, then 0, so the whole trimmed line is
                    // used.
                    AFTO_ORG = AFTO_ORG.Substring(AFTO_ORG.IndexOf("=") + 1);
                    // An empty value, such as a line written as "TO_ORG=", leaves the combo box as
                    // it was.
                    if (!string.IsNullOrEmpty(AFTO_ORG))
                    {
                        try
                        {
                            this.ComboBoxTO_ORG.SelectedValue = AFTO_ORG;
                        }
                        catch (Exception)
                        {
                            // If setting the value throws, the combo box is left with no selection
                            // instead of passing the exception on.
                            this.ComboBoxTO_ORG.SelectedIndex = -1;
                        }
                    }

                    // Only the first matching line is used, and any later TO_ORG lines are
                    // ignored.
                    break;
                }
            }
        }

        /// <summary>
        /// Rewrites the whole file with one "TO_ORG=" line added at the end. The file must already
        /// exist, because File.ReadAllText throws if it does not, so earlier Write steps have to
        /// create it. With no selection the line is written as "TO_ORG=" with nothing after it, and
        /// ReadTO_ORG then leaves the combo box unchanged.
        /// </summary>
        private void WriteTO_ORG(string filepath)
        {
            string myTO_ORG = "";
            try
            {
                myTO_ORG = Conversions.ToString(this.ComboBoxTO_ORG.SelectedValue);
            }
            catch (Exception)
            {
            }

            var InputText = new StringBuilder(File.ReadAllText(filepath, Encoding.Default));
            // AppendLine ends the line with Environment.NewLine, so the next appended section
            // starts on a new line.
            InputText.AppendLine("TO_ORG=" + myTO_ORG);
            File.WriteAllText(filepath, InputText.ToString(), Encoding.Default);
        }
    }
}
