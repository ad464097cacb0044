/*
 * Prepares the form when it loads. It hooks an e-mail format check to five text boxes and creates
 * the per-section data objects. It then binds their tables to the grids and fills the combo boxes
 * from code-table queries, plus one list built in memory. Last, it rebuilds the main tabs so only
 * the kind, number and data pages show, choosing product sub-tabs by the kind-8 check box. It also
 * sets the apply kind to "1" and binds the attachment grid.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using PCS1121.ModuleDATA;

namespace PCS1121
{
    public partial class MainForm : Form
    {
        private void MainForm_Load(object sender, EventArgs e)
        {
            // One shared handler serves all five boxes, so each address is checked when focus
            // leaves its box rather than on every keystroke.
            TextBoxAPPLY_DATAEmail.Leave += CheckEmailFormat;
            TextBoxAgent_Email.Leave += CheckEmailFormat;
            TextBoxTRANS_DATA_MMail.Leave += CheckEmailFormat;
            TextBoxDESIGED_DATAEmail.Leave += CheckEmailFormat;
            TextBoxAGENT_SALEAgent_Email.Leave += CheckEmailFormat;

            // These objects must exist before the grid bindings below, because each DataSource
            // reads a table property from them and a null object would throw.
            myAPPLY_KIND = new APPLY_KIND();
            myAPPLY_DATA = new APPLY_DATA();
            myFACTORY_DATA = new FACTORY_DATA();
            myPRODUCT_DATA = new PRODUCT_DATA();
            myPOSTPONE_CASE = new POSTPONE_CASE();
            myDESIGED_DATA = new DESIGED_DATA();
            myTRANS_DATA_M = new TRANS_DATA_M();
            myCASECHANGE_DATA = new CASECHANGE_DATA();
            myAPPROVE_CASE = new APPROVE_CASE();
            myAGENT_SALE = new AGENT_SALE();
            myAttach_File = new Attach_File();

            DataGridViewFACTORY_DATA.DataSource = myFACTORY_DATA.FACTORY_DATATable;
            DataGridViewCCC_CODE.DataSource = myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable;
            DataGridViewCERT_DATA.DataSource = myPRODUCT_DATA.thisCERT_DATA.CERT_DATATable;
            DataGridViewSERIAL_DATA.DataSource = myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable;
            DataGridViewPROD_KIND.DataSource = myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable;
            DataGridViewREPORT_DATA.DataSource = myPRODUCT_DATA.thisREPORT_DATA.REPORT_DATATable;
            DataGridViewTRANS_DATA_D.DataSource = myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable;
            DataGridViewCASECHANGE_DATA.DataSource = myCASECHANGE_DATA.CASECHANGE_DATATable;
            DataGridViewAGENT_SERIAL.DataSource = myAGENT_SALE.thisAGENT_SERIAL.AGENT_SERIAL_DATATable;
            TextBoxCCC_Code.Mask = maskTextBoxFormat;

            // The pages are copied out before the tab controls are cleared further down, so the
            // full set and its designer order stay available for the rebuild.
            MAINTABS = new List<TabPage>();
            foreach (TabPage t in MainTabControl.TabPages)
            {
                MAINTABS.Add(t);
            }

            PRODUCT_DATAS = new List<TabPage>();
            foreach (TabPage t in PRODUCT_DATATabControl.TabPages)
            {
                PRODUCT_DATAS.Add(t);
            }

            // Kind "01" fills the target-organisation list with one code removed. The loop runs
            // backwards so RemoveAt does not shift rows not yet visited; with rows 0 to 2,
            // removing row 1 moves row 2 into slot 1, which a forward loop would skip.
            var table1 = new TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter().GetDataByCode_Kind("01");
            for (int I = table1.Rows.Count - 1; I >= 0; I--)
            {
                if (table1.Rows[I]["Code_Id"].ToString() == "TW-BSMI")
                {
                    table1.Rows.RemoveAt(I);
                }
            }
            ComboBoxTO_ORG.DataSource = table1;
            // Binding selects the first item by default, so the index is reset to -1 to start with
            // nothing chosen; the same pattern follows each combo box below.
            ComboBoxTO_ORG.SelectedIndex = -1;

            ComboBoxFACTORY_DATA_FACTORY_O1.DataSource = new TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter().GetDataByCode_Kind("02");
            ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndex = -1;

            ComboBoxREPORT_L.DataSource = new TBFPDBDataSetTableAdapters.Normal_CodeKind3TableAdapter().GetData();
            ComboBoxREPORT_L.SelectedIndex = -1;

            ComboBoxFACTORY_DATA_FACTORY_D1.DataSource = new TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter().GetDataByCode_Kind("04");
            ComboBoxFACTORY_DATA_FACTORY_D1.SelectedIndex = -1;

            // This runs a second kind "04" query instead of reusing the D1 table, so the two combo
            // boxes get separate tables and selecting in one does not move the other.
            ComboBoxFACTORY_DATA_FACTORY_S1.DataSource = new TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter().GetDataByCode_Kind("04");
            ComboBoxFACTORY_DATA_FACTORY_S1.SelectedIndex = -1;

            // Builds the option list in memory rather than from the database. The value column is
            // String, so SelectedValue is a string such as "3", "4" or "6", as the mode text box
            // and the factory's FACTORY_M hold it.
            var MTable = new System.Data.DataTable();
            MTable.Columns.Add(new System.Data.DataColumn("text", Type.GetType("System.String")));
            MTable.Columns.Add(new System.Data.DataColumn("value", Type.GetType("System.String")));
            // Three blank rows are added first and then filled by position, so row and text order
            // here set the display order.
            MTable.Rows.Add(MTable.NewRow());
            MTable.Rows.Add(MTable.NewRow());
            MTable.Rows.Add(MTable.NewRow());
            MTable.Rows[0][0] = "模式二加四";
            MTable.Rows[0][1] = 3;
            MTable.Rows[1][0] = "模式二加五";
            MTable.Rows[1][1] = 4;
            MTable.Rows[2][0] = "模式二加七";
            MTable.Rows[2][1] = 6;
            ComboBoxFACTORY_DATA_FACTORY_M1.DataSource = MTable;
            ComboBoxFACTORY_DATA_FACTORY_M1.DisplayMember = "text";
            ComboBoxFACTORY_DATA_FACTORY_M1.ValueMember = "value";
            ComboBoxFACTORY_DATA_FACTORY_M1.SelectedIndex = -1;

            ComboBoxCERT_T.DataSource = new TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter().GetDataByCode_Kind("05");
            ComboBoxCERT_T.SelectedIndex = -1;

            ComboBoxPROD_Kind.DataSource = new TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter().GetDataByCode_Kind("06");
            ComboBoxPROD_Kind.SelectedIndex = -1;

            ComboBoxCASECHANGE_C.DataSource = new TBFPDBDataSetTableAdapters.Normal_CodeTableAdapter().GetDataByCode_Kind("07");
            ComboBoxCASECHANGE_C.SelectedIndex = -1;

            // After clearing, only pages whose names match a case are re-added in MAINTABS order.
            // Every other page stays out of the control.
            MainTabControl.TabPages.Clear();
            // Kind 1 starts selected, matching the "1" stored in strAPPLY_KIND at the end.
            RadioButtonKind1.Checked = true;
            foreach (TabPage T in MAINTABS)
            {
                switch (T.Name)
                {
                    case "TabPageAPPLY_KIND":
                        MainTabControl.TabPages.Add(T);
                        break;
                    case "TabPageAPPLY_NO":
                        MainTabControl.TabPages.Add(T);
                        break;
                    case "TabPageAPPLY_DATA":
                        MainTabControl.TabPages.Add(T);
                        // Clearing first keeps the product pages from being added twice. The
                        // branch then hides exactly one page: the CCC code page when kind 8 is
                        // checked, otherwise the product-kind page.
                        PRODUCT_DATATabControl.TabPages.Clear();
                        if (CheckBoxIsKind8.Checked)
                        {
                            foreach (TabPage P in PRODUCT_DATAS)
                            {
                                if (!P.Name.Equals("TabPageCCC_CODE"))
                                    PRODUCT_DATATabControl.TabPages.Add(P);
                            }
                        }
                        else
                        {
                            foreach (TabPage P in PRODUCT_DATAS)
                            {
                                if (!P.Name.Equals("TabPagePROD_KIND"))
                                    PRODUCT_DATATabControl.TabPages.Add(P);
                            }
                        }
                        break;
                }
            }
            strAPPLY_KIND = "1";
            BindDataGridViewAttach_File();
        }
    }
}
