/*
 * Loads a saved application file into the form and keeps the visible tabs in line with the
 * application kind. The open handler reads the kind first. It then rebuilds MainTabControl and
 * PRODUCT_DATATabControl from the MAINTABS and PRODUCT_DATAS master lists and sets the kind radio
 * buttons and the module group. Only after that does it call the Read methods that fill each
 * section from the same path. The CheckedChanged handlers rebuild the same layouts when the user
 * picks a kind, and they share strAPPLY_KIND and PrintModule with the print code.
 */
using System;
using System.Windows.Forms;

namespace PCS1121
{
	public partial class MainForm : Form
	{
        /// <summary>
        /// Master list of every main tab page. Pages are detached from MainTabControl and re-added
        /// by name from this list, so the list order sets the on-screen tab order, not the order of
        /// the if branches. While it is null, the CheckedChanged handlers return at once.
        /// </summary>
        private System.Collections.Generic.List<TabPage> MAINTABS;
        /// <summary>
        /// Master list of the product sub-pages for PRODUCT_DATATabControl. Each layout re-adds all
        /// of them but one: either TabPageCCC_CODE or TabPagePROD_KIND, depending on the kind and
        /// CheckBoxIsKind8.
        /// </summary>
        private System.Collections.Generic.List<TabPage> PRODUCT_DATAS;
        /// <summary>
        /// Current application kind as a string code compared against literals "1" to "10". The
        /// open handler reads it right after ReadAPPLY_KIND, the kind handlers overwrite it, and
        /// the print code uses it to tick the kind boxes.
        /// </summary>
        private string strAPPLY_KIND;
        /// <summary>
        /// Set together with GroupBoxModule.Visible by the layouts that touch it, so the flag
        /// follows whether the module choices are shown.
        /// </summary>
        private bool PrintModule;
		internal virtual OpenFileDialog OpenFileDialog1 { get; set; }
		internal virtual TabControl MainTabControl { get; set; }
		internal virtual TabPage TabPageAPPLY_NO { get; set; }
		internal virtual TabPage TabPageAPPLY_DATA { get; set; }
		internal virtual TabControl PRODUCT_DATATabControl { get; set; }
		internal virtual TabPage TabPageCCC_CODE { get; set; }
		internal virtual TabPage TabPageAPPROVE_CASE { get; set; }
		internal virtual TabPage TabPageCASECHANGE_DATA { get; set; }
		internal virtual TabPage TabPageDESIGED_DATA { get; set; }
		internal virtual TabPage TabPageTRANS_DATA_M { get; set; }
		internal virtual TabPage TabPagePOSTPONE_CASE { get; set; }
		internal virtual TabPage TabPagePROD_KIND { get; set; }
		internal virtual TabPage TabPageAGENT_SALE { get; set; }
		internal virtual TabPage TabPageAPPLY_KIND { get; set; }
		internal virtual RadioButton RadioButtonAPPLY_Update { get; set; }
		internal virtual RadioButton RadioButtonKind1 { get; set; }
		internal virtual GroupBox GroupBoxkind2 { get; set; }
		internal virtual RadioButton RadioButtonKind10 { get; set; }
		internal virtual RadioButton RadioButtonKind5 { get; set; }
		internal virtual RadioButton RadioButtonKind6 { get; set; }
		internal virtual RadioButton RadioButtonKind4 { get; set; }
		internal virtual RadioButton RadioButtonKind7 { get; set; }
		internal virtual RadioButton RadioButtonKind3 { get; set; }
		internal virtual RadioButton RadioButtonKind2 { get; set; }

		internal virtual GroupBox GroupBoxModule { get; set; }
		internal virtual CheckBox CheckBoxIsKind8 { get; set; }

		/// <summary>
		/// Open menu handler; nothing happens unless the dialog returns OK. The kind is read first
		/// so that the tab layout and kind buttons are settled before the section readers fill the
		/// controls.
		/// </summary>
		private void 開啟ToolStripMenuItem_Click(object sender, EventArgs e)
		{
			OpenFileDialog1.Filter = "|*.pcs";
			if (OpenFileDialog1.ShowDialog() == DialogResult.OK) {
				string FilePath = OpenFileDialog1.FileName;

				// 讀取 batch_apply.APPLY_KIND
				ReadAPPLY_KIND(FilePath);

				// 利用讀取出來的 batch_apply.APPLY_KIND 來選擇軸別
				string sw = strAPPLY_KIND;
				// Each branch compares case-sensitively against one literal. A null or unknown
				// kind fails every comparison, so the layout and buttons stay as they were, while
				// the Read calls below still run.
				if (string.Compare(sw, "1", false) == 0) 
				{
					// 全新認證
					RadioButtonKind1.Checked = true;
					// Clear only detaches the pages from the control. They remain in MAINTABS and
					// are added back by name in the loop.
					MainTabControl.TabPages.Clear();
					// Pages whose names match none of the listed names are skipped by the empty
					// else, so they stay hidden for this kind.
					foreach (TabPage MAINTAB in MAINTABS) {
						string swi = MAINTAB.Name;
						if (string.Compare(swi, "TabPageAPPLY_KIND", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_NO", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_DATA", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
							// The sub-tabs are rebuilt inside the APPLY_DATA case, so they are
							// refreshed only when MAINTABS contains that page.
							PRODUCT_DATATabControl.TabPages.Clear();
							foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
								// Kind 1 always hides TabPagePROD_KIND, whatever CheckBoxIsKind8
								// holds.
								if (!PRODUCT_DATA.Name.Equals("TabPagePROD_KIND")){
								    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
								}
							}

						} else {
						}
					}
					strAPPLY_KIND = "1";
                    // Kind 1 disables the kind-reason group and shows the module group, with
                    // PrintModule true to match.
                    GroupBoxkind2.Enabled = false;
                    //主功能列印
					RadioButtonAPPLY_Update.Checked = false;
					RadioButtonKind1.Checked = true;
					GroupBoxModule.Visible = true;
					PrintModule = true;
				} else if (string.Compare(sw, "2", false) == 0) {
					// Kinds 2, 3, 4, 6, 7 and 10 share one pattern. They show the APPLY_KIND,
					// APPLY_NO and APPLY_DATA pages, pick the product sub-page by CheckBoxIsKind8,
					// and add at most one page of their own.
					RadioButtonKind2.Checked = true;
					MainTabControl.TabPages.Clear();
					foreach (TabPage MAINTAB in MAINTABS) {
						string swi = MAINTAB.Name;
						if (string.Compare(swi, "TabPageAPPLY_KIND", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_NO", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_DATA", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
							PRODUCT_DATATabControl.TabPages.Clear();
							// CheckBoxIsKind8 is used with whatever state it already has; this
							// handler only sets it in the 8/9 branch.
							if (CheckBoxIsKind8.Checked) {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
									if (!PRODUCT_DATA.Name.Equals("TabPageCCC_CODE")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							} else {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
									if (!PRODUCT_DATA.Name.Equals("TabPagePROD_KIND")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							}
						} else {
						}
					}
					//主功能列印
                    RadioButtonAPPLY_Update.Checked = true;
					RadioButtonKind1.Checked = false;
                    PrintModule = true;
					GroupBoxModule.Visible = true; 
					GroupBoxkind2.Enabled = true;
				} else if (string.Compare(sw, "3", false) == 0) {
					// Kind 3 adds TabPagePOSTPONE_CASE and hides the module group.
					MainTabControl.TabPages.Clear();
					foreach (TabPage MAINTAB in MAINTABS) {
						string swi = MAINTAB.Name;
						if (string.Compare(swi, "TabPageAPPLY_KIND", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_NO", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_DATA", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
							PRODUCT_DATATabControl.TabPages.Clear();
							if (CheckBoxIsKind8.Checked) {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
									if (!PRODUCT_DATA.Name.Equals("TabPageCCC_CODE")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							} else {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
									if (!PRODUCT_DATA.Name.Equals("TabPagePROD_KIND")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							}
						} else if (string.Compare(swi, "TabPagePOSTPONE_CASE", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else {
						}
					}

                    GroupBoxModule.Visible = false;
                    PrintModule = false;
					RadioButtonKind3.Checked = true;
					GroupBoxkind2.Enabled = true;
					RadioButtonAPPLY_Update.Checked = true;
					RadioButtonKind1.Checked = false;
				} else if (string.Compare(sw, "4", false) == 0) {
					// Kind 4 adds TabPageDESIGED_DATA and keeps the module group visible with
					// PrintModule true.
					MainTabControl.TabPages.Clear();
					foreach (TabPage MAINTAB in MAINTABS) {
						string swi = MAINTAB.Name;
						if (string.Compare(swi, "TabPageAPPLY_KIND", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_NO", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_DATA", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
							PRODUCT_DATATabControl.TabPages.Clear();
							if (CheckBoxIsKind8.Checked) {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
                                    if (!PRODUCT_DATA.Name.Equals("TabPageCCC_CODE")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							} else {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
                                    if (!PRODUCT_DATA.Name.Equals("TabPagePROD_KIND")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							}
						} else if (string.Compare(swi, "TabPageDESIGED_DATA", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else {
						}
					}
                    PrintModule = true;
					GroupBoxModule.Visible = true;
					RadioButtonKind4.Checked = true;
					GroupBoxkind2.Enabled = true;
					RadioButtonAPPLY_Update.Checked = true;
				} else if (string.Compare(sw, "5", false) == 0)
                {
					// Kind 5 has no APPLY_DATA page, so PRODUCT_DATATabControl keeps its previous
					// pages; its only extra page is TabPageTRANS_DATA_M.
					MainTabControl.TabPages.Clear();
					foreach (TabPage MAINTAB in MAINTABS) {
						string swi = MAINTAB.Name;
						if (string.Compare(swi, "TabPageAPPLY_KIND", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_NO", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageTRANS_DATA_M", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else {
						}
					}
					GroupBoxkind2.Enabled = true;
                    GroupBoxModule.Visible = false;
                    PrintModule = false;
                    RadioButtonKind5.Checked = true;
					RadioButtonAPPLY_Update.Checked = true;
					RadioButtonKind1.Checked = false;
				} else if (string.Compare(sw, "6", false) == 0) {
					// Kind 6 adds TabPageCASECHANGE_DATA and hides the module group.
					MainTabControl.TabPages.Clear();
					foreach (TabPage MAINTAB in MAINTABS) {
						string swi = MAINTAB.Name;
						if (string.Compare(swi, "TabPageAPPLY_KIND", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_NO", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_DATA", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
							PRODUCT_DATATabControl.TabPages.Clear();
							if (CheckBoxIsKind8.Checked) {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
                                    if (!PRODUCT_DATA.Name.Equals("TabPageCCC_CODE")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							} else {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
                                    if (!PRODUCT_DATA.Name.Equals("TabPagePROD_KIND")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							}
						} else if (string.Compare(swi, "TabPageCASECHANGE_DATA", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else {
						}
                    }
                    PrintModule = false;
					GroupBoxModule.Visible = false;
					RadioButtonKind6.Checked = true;
					GroupBoxkind2.Enabled = true;
					RadioButtonAPPLY_Update.Checked = true;
					RadioButtonKind1.Checked = false;
				} else if (string.Compare(sw, "7", false) == 0) {
					// Kind 7 adds TabPageAPPROVE_CASE; the print code adds the approval section
					// only when RadioButtonKind7 is checked.
					MainTabControl.TabPages.Clear();
					foreach (TabPage MAINTAB in MAINTABS) {
						string swi = MAINTAB.Name;
						if (string.Compare(swi, "TabPageAPPLY_KIND", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_NO", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_DATA", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
							PRODUCT_DATATabControl.TabPages.Clear();
							if (CheckBoxIsKind8.Checked) {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
                                    if (!PRODUCT_DATA.Name.Equals("TabPageCCC_CODE")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							} else {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
                                    if (!PRODUCT_DATA.Name.Equals("TabPagePROD_KIND")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							}
						} else if (string.Compare(swi, "TabPageAPPROVE_CASE", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else {
						}
                    }

                    if (strAPPLY_KIND.Equals("7")) {
						RadioButtonAPPLY_Update.Checked = false;
						RadioButtonKind1.Checked = true;
					} else {
						RadioButtonAPPLY_Update.Checked = true;
						RadioButtonKind1.Checked = false;
					}
					GroupBoxModule.Visible = false;
					PrintModule = false;
                    //主功能不勾選列印
                    RadioButtonKind7.Checked = true;
					GroupBoxkind2.Enabled = true;
					RadioButtonAPPLY_Update.Checked = true;
					RadioButtonKind1.Checked = false;
				} else if (string.Compare(sw, "8", false) == 0 || string.Compare(sw, "9", false) == 0) {
					// Kinds 8 and 9 share one layout that always drops TabPageCCC_CODE, then tick
					// CheckBoxIsKind8 so later layouts use the same rule. strAPPLY_KIND keeps the
					// value read from the file, which is how 9 is told apart from 8 below.
					MainTabControl.TabPages.Clear();
					foreach (TabPage MAINTAB in MAINTABS) {
						string swi = MAINTAB.Name;
						if (string.Compare(swi, "TabPageAPPLY_KIND", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_NO", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_DATA", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
							PRODUCT_DATATabControl.TabPages.Clear();
							foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
								if (!PRODUCT_DATA.Name.Equals("TabPageCCC_CODE"))
									PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
							}
						} else {
						}
					}
					// Only 9 ticks the update button; 8 leaves the kind buttons as they were.
					if (string.Compare(strAPPLY_KIND, "9", false) == 0)
						RadioButtonAPPLY_Update.Checked = true;
					CheckBoxIsKind8.Checked = true;
				} else if (string.Compare(sw, "10", false) == 0) {
					// Kind 10 adds TabPageAGENT_SALE and hides the module group.
					MainTabControl.TabPages.Clear();
					foreach (TabPage MAINTAB in MAINTABS) {
						string swi = MAINTAB.Name;
						if (string.Compare(swi, "TabPageAPPLY_KIND", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_NO", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else if (string.Compare(swi, "TabPageAPPLY_DATA", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
							PRODUCT_DATATabControl.TabPages.Clear();
							if (CheckBoxIsKind8.Checked) {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
                                    if (!PRODUCT_DATA.Name.Equals("TabPageCCC_CODE")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							} else {
								foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
                                    if (!PRODUCT_DATA.Name.Equals("TabPagePROD_KIND")){
									    PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
									}
								}
							}
						} else if (string.Compare(swi, "TabPageAGENT_SALE", false) == 0) {
							MainTabControl.TabPages.Add(MAINTAB);
						} else {
						}
                    }
                    PrintModule = false;
					GroupBoxkind2.Enabled = true;
					GroupBoxModule.Visible = false;
					RadioButtonKind10.Checked = true;
					RadioButtonAPPLY_Update.Checked = true;
					RadioButtonKind1.Checked = false;
				}

				// The section readers all take the same path and run after the layout is fixed,
				// ending with the attached-file list.
				ReadTO_ORG(FilePath);
				ReadAPPLY_DATA(FilePath);
				ReadFACTORY_DATA(FilePath);
				ReadPRODUCT_DATA(FilePath);
				ReadCCC_CODE(FilePath);
				ReadSERIAL_DATA(FilePath);
				ReadREPORT_DATA(FilePath);
				ReadCERT_DATA(FilePath);
				ReadPOSTPONE_CASE(FilePath);
				ReadDESIGED_DATA(FilePath);
				ReadTRANS_DATA_M(FilePath);
				ReadTRANS_DATA_D(FilePath);
				ReadCASECHANGE_DATA(FilePath);
				ReadAPPROVE_CASE(FilePath);
				ReadPROD_KIND(FilePath);
				ReadAGENT_SALE(FilePath);
				ReadAGENT_SERIAL(FilePath);
				ReadAttach_File(FilePath);
			}
		}



		/// <summary>
		/// Rebuilds the kind-1 layout when RadioButtonKind1 becomes checked. The event also fires
		/// when the button is unchecked, and the rbn.Checked test ignores that case.
		/// </summary>
		private void RadioButtonKind1_CheckedChanged(object sender, EventArgs e)
		{
			// Returns until MAINTABS is assigned, so a CheckedChanged raised before then changes
			// nothing.
			if (MAINTABS == null)
				return;
			RadioButton rbn = (RadioButton) sender;
			if (rbn.Checked) {
				MainTabControl.TabPages.Clear();
				foreach (TabPage MAINTAB in MAINTABS) {
					string swi = MAINTAB.Name;
					if (string.Compare(swi, "TabPageAPPLY_KIND", false) == 0) {
						MainTabControl.TabPages.Add(MAINTAB);
					} else if (string.Compare(swi, "TabPageAPPLY_NO", false) == 0) {
						MainTabControl.TabPages.Add(MAINTAB);
					} else if (string.Compare(swi, "TabPageAPPLY_DATA", false) == 0) {
						MainTabControl.TabPages.Add(MAINTAB);
						PRODUCT_DATATabControl.TabPages.Clear();
						// Same product sub-page rule as the kind-1 branch of the open handler:
						// TabPagePROD_KIND is always left out.
						foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
							if (!PRODUCT_DATA.Name.Equals("TabPagePROD_KIND"))
								PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
						}
					} else {
					}
				}
				// Forces the kind code to "1", then refreshes the attachment grid last, once the
				// layout and code are in place.
				strAPPLY_KIND = "1";
				GroupBoxkind2.Enabled = false;
				GroupBoxModule.Visible = true;
				PrintModule = true;
				BindDataGridViewAttach_File();
			}
		}

		/// <summary>
		/// When the update button becomes checked, replays the handler of the first checked kind
		/// button among 2–7 and 10, then calls SwitchAPPLY_KIND and enables the kind group.
		/// </summary>
		private void RadioButtonAPPLY_Update_CheckedChanged(object sender, EventArgs e)
		{
			if (MAINTABS == null)
				return;
			// The cast requires the sender to be a RadioButton; forwarded calls pass this same
			// sender on.
			RadioButton rbn = (RadioButton) sender;
			if (rbn.Checked) {
				MainTabControl.TabPages.Clear();
				// Passing this handler's own sender means rbn.Checked is true inside the forwarded
				// handler. If none of these kind buttons is checked, this method itself leaves the
				// main tabs empty.
				if (RadioButtonKind2.Checked) {
					RadioButtonKind2_CheckedChanged(sender, e);
				} else if (RadioButtonKind3.Checked) {
					RadioButtonKind3_CheckedChanged(sender, e);
				} else if (RadioButtonKind4.Checked) {
					RadioButtonKind4_CheckedChanged(sender, e);
				} else if (RadioButtonKind5.Checked) {
					RadioButtonKind5_CheckedChanged(sender, e);
				} else if (RadioButtonKind6.Checked) {
					RadioButtonKind6_CheckedChanged(sender, e);
				} else if (RadioButtonKind7.Checked) {
					RadioButtonKind7_CheckedChanged(sender, e);
				} else if (RadioButtonKind10.Checked) {
					RadioButtonKind10_CheckedChanged(sender, e);
				}
				SwitchAPPLY_KIND();
				GroupBoxkind2.Enabled = true;
			}
		}

		/// <summary>
		/// Kind-2 layout; with CheckBoxIsKind8 checked, the kind code becomes "9" instead of "2".
		/// </summary>
		private void RadioButtonKind2_CheckedChanged(object sender, EventArgs e)
		{
			if (MAINTABS == null)
				return;
			RadioButton rbn = (RadioButton) sender;
			if (rbn.Checked) {
				MainTabControl.TabPages.Clear();
				foreach (TabPage MAINTAB in MAINTABS) {
					string swi = MAINTAB.Name;
					if (string.Compare(swi, "TabPageAPPLY_KIND", false) == 0) {
						MainTabControl.TabPages.Add(MAINTAB);
					} else if (string.Compare(swi, "TabPageAPPLY_NO", false) == 0) {
						MainTabControl.TabPages.Add(MAINTAB);
					} else if (string.Compare(swi, "TabPageAPPLY_DATA", false) == 0) {
						MainTabControl.TabPages.Add(MAINTAB);
						PRODUCT_DATATabControl.TabPages.Clear();
						// With CheckBoxIsKind8 checked, TabPageCCC_CODE is dropped; otherwise
						// TabPagePROD_KIND is.
						if (CheckBoxIsKind8.Checked) {
							strAPPLY_KIND = "9";
							foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
								if (!PRODUCT_DATA.Name.Equals("TabPageCCC_CODE"))
									PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
							}
						} else {
							foreach (TabPage PRODUCT_DATA in PRODUCT_DATAS) {
								if (!PRODUCT_DATA.Name.Equals("TabPagePROD_KIND"))
									PRODUCT_DATATabControl.TabPages.Add(PRODUCT_DATA);
							}
						}
					} else {
					}
				}
				// Repeats the choice made in the loop, so the code is set even when MAINTABS has
				// no TabPageAPPLY_DATA; e.g. checkbox ticked gives "9", unticked gives "2".
				strAPPLY_KIND = CheckBoxIsKind8.Checked ? "9" : "2";
				GroupBoxModule.Visible = true;
				PrintModule = true;
				BindDataGridViewAttach_File();
			}
		}

    }
}
