namespace PCS1121
{
    public partial class MainForm : System.Windows.Forms.Form
    {
        internal virtual System.Windows.Forms.MenuStrip MenuStrip1 { get; set; }
        internal virtual System.Windows.Forms.ToolStripMenuItem 開啟ToolStripMenuItem { get; set; }
        internal virtual System.Windows.Forms.ToolStripMenuItem 更新UToolStripMenuItem { get; set; }
        internal virtual System.Windows.Forms.OpenFileDialog OpenFileDialog2 { get; set; }
        internal virtual System.Windows.Forms.Label Label1 { get; set; }
        internal virtual System.Windows.Forms.Label Label2 { get; set; }
        internal virtual System.Windows.Forms.Label Label3 { get; set; }
        internal virtual System.Windows.Forms.Label Label4 { get; set; }
        internal virtual System.Windows.Forms.DataGridView DataGridViewAttach_FileM { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn RowCount { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn Doc_Type_Name { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn Doc_Kind_Name { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn FileCount { get; set; }
        internal virtual System.Windows.Forms.Label Label5 { get; set; }
        internal virtual System.Windows.Forms.Label LabelRowCount { get; set; }
        internal virtual System.Windows.Forms.Label LabelDoc_Type_Name { get; set; }
        internal virtual System.Windows.Forms.Label LabelDoc_Kind_Name { get; set; }
        internal virtual System.Windows.Forms.Button Attach_FileAdd { get; set; }
        internal virtual System.Windows.Forms.Label lbEditRowIndex { get; set; }
        internal virtual System.Windows.Forms.DataGridView DataGridViewAttach_FileD { get; set; }
        internal virtual System.Windows.Forms.DataGridViewButtonColumn DeleteFile { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn File_NameD { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn FileSortName { get; set; }
        internal virtual System.Windows.Forms.GroupBox GroupBox1 { get; set; }
        internal virtual System.Windows.Forms.Label Label6 { get; set; }
        internal virtual System.Windows.Forms.Label Label7 { get; set; }
        internal virtual System.Windows.Forms.Label Label8 { get; set; }
        internal virtual System.Windows.Forms.Label Label9 { get; set; }
        internal virtual System.Windows.Forms.Label Label10 { get; set; }
        internal virtual System.Windows.Forms.Label Label11 { get; set; }
        internal virtual System.Windows.Forms.Label Label12 { get; set; }
        internal virtual System.Windows.Forms.Label Label13 { get; set; }
        internal virtual System.Windows.Forms.Label Label14 { get; set; }
        internal virtual System.Windows.Forms.Label Label15 { get; set; }
        internal virtual System.Windows.Forms.GroupBox GroupBox2 { get; set; }
        internal virtual System.Windows.Forms.Label Label16 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAgent_CompanyID { get; set; }
        internal virtual System.Windows.Forms.Label Label17 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAgent_NameChinese { get; set; }
        internal virtual System.Windows.Forms.Label Label18 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAgent_AddressChinese { get; set; }
        internal virtual System.Windows.Forms.Label Label19 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAgent_NameOfContact { get; set; }
        internal virtual System.Windows.Forms.Label Label20 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAgent_TelOfContact { get; set; }
        internal virtual System.Windows.Forms.Label Label21 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAgent_FaxOfContact { get; set; }
        internal virtual System.Windows.Forms.Label Label22 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAgent_Email { get; set; }
        internal virtual System.Windows.Forms.TabControl APPLY_DATATabControl { get; set; }
        internal virtual System.Windows.Forms.TabPage TabPageFACTORY_DATA { get; set; }
        internal virtual System.Windows.Forms.Label Label23 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxFACTORY_DATA_FACTORY_U1 { get; set; }
        internal virtual System.Windows.Forms.Label Label24 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxFACTORY_DATA_FACTORY_D1 { get; set; }
        internal virtual System.Windows.Forms.ComboBox ComboBoxFACTORY_DATA_FACTORY_D1 { get; set; }
        internal virtual System.Windows.Forms.Label Label25 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxFACTORY_DATA_FACTORY_N1 { get; set; }
        internal virtual System.Windows.Forms.Label Label26 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxFACTORY_DATA_FACTORY_N1E { get; set; }
        internal virtual System.Windows.Forms.Label Label27 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxFACTORY_DATA_FACTORY_A1 { get; set; }
        internal virtual System.Windows.Forms.Label Label31 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxFACTORY_DATA_FACTORY_A1E { get; set; }
        internal virtual System.Windows.Forms.Label Label92 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxFACTORY_DATA_FACTORY_M1 { get; set; }
        internal virtual System.Windows.Forms.ComboBox ComboBoxFACTORY_DATA_FACTORY_M1 { get; set; }
        internal virtual System.Windows.Forms.Label Label28 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxFACTORY_DATA_FACTORY_O1 { get; set; }
        internal virtual System.Windows.Forms.ComboBox ComboBoxFACTORY_DATA_FACTORY_O1 { get; set; }
        internal virtual System.Windows.Forms.Label Label90 { get; set; }
        internal virtual System.Windows.Forms.Label Label97 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxFACTORY_DATA_FACTORY_S1 { get; set; }
        internal virtual System.Windows.Forms.ComboBox ComboBoxFACTORY_DATA_FACTORY_S1 { get; set; }
        internal virtual System.Windows.Forms.Label Label29 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxFACTORY_DATA_FACTORY_R1 { get; set; }
        internal virtual System.Windows.Forms.Label Label91 { get; set; }
        internal virtual System.Windows.Forms.Label Label30 { get; set; }
        internal virtual System.Windows.Forms.DateTimePicker DateTimePickerFACTORY_DATA_FACTORY_C1 { get; set; }
        internal virtual System.Windows.Forms.Label LabelFACTORY_UNID { get; set; }
        internal virtual System.Windows.Forms.Button ButtonFACTORY_DATAToTop { get; set; }
        internal virtual System.Windows.Forms.Button ButtonFACTORY_DATAToPrevious { get; set; }
        internal virtual System.Windows.Forms.Button ButtonFACTORY_DATAToNext { get; set; }
        internal virtual System.Windows.Forms.Button ButtonFACTORY_DATAToBottom { get; set; }
        internal virtual System.Windows.Forms.Button ButtonFACTORY_DATADoAdd { get; set; }
        internal virtual System.Windows.Forms.Button ButtonFACTORY_DATADoUpdate { get; set; }
        internal virtual System.Windows.Forms.Button ButtonFACTORY_DATADoDelete { get; set; }
        internal virtual System.Windows.Forms.Button ButtonFACTORY_DATADoDeleteAll { get; set; }
        internal virtual System.Windows.Forms.DataGridView DataGridViewFACTORY_DATA { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn FACTORY_UNID { get; set; }
        internal virtual System.Windows.Forms.TabPage TabPagePRODUCT_DATA { get; set; }
        internal virtual System.Windows.Forms.Label Label32 { get; set; }
        internal virtual System.Windows.Forms.Label Label33 { get; set; }
        internal virtual System.Windows.Forms.Label Label34 { get; set; }
        internal virtual System.Windows.Forms.Label Label35 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxPre_Audit { get; set; }
        internal virtual System.Windows.Forms.Label Label36 { get; set; }
        internal virtual System.Windows.Forms.MaskedTextBox TextBoxCCC_Code { get; set; }
        internal virtual System.Windows.Forms.Label LabelCCC_Code_UNID { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_CCC_CODEToTop { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_CCC_CODEToPrevious { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_CCC_CODEToNext { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_CCC_CODEToBottom { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_CCC_CODEDoAdd { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_CCC_CODEDoUpdate { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_CCC_CODEDoDelete { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll { get; set; }
        internal virtual System.Windows.Forms.DataGridView DataGridViewCCC_CODE { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn CCC_Code_UNID { get; set; }
        internal virtual System.Windows.Forms.Label Label37 { get; set; }
        internal virtual System.Windows.Forms.Label Label38 { get; set; }
        internal virtual System.Windows.Forms.ComboBox ComboBoxPROD_Kind2 { get; set; }
        internal virtual System.Windows.Forms.Label LabelPROD_UNID { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_PROD_KINDToTop { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_PROD_KINDToPrevious { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_PROD_KINDToNext { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_PROD_KINDToBottom { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_PROD_KINDDoAdd { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_PROD_KINDDoUpdate { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_PROD_KINDDoDelete { get; set; }
        internal virtual System.Windows.Forms.Button ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll { get; set; }
        internal virtual System.Windows.Forms.DataGridView DataGridViewPROD_KIND { get; set; }
        internal virtual System.Windows.Forms.TabPage TabPageSERIAL_DATA { get; set; }
        internal virtual System.Windows.Forms.Label Label39 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxSERIAL_S { get; set; }
        internal virtual System.Windows.Forms.Button ButtonSERIAL_DATADoAdd { get; set; }
        internal virtual System.Windows.Forms.Button ButtonSERIAL_DATADoDeleteAll { get; set; }
        internal virtual System.Windows.Forms.Button Button1 { get; set; }
        internal virtual System.Windows.Forms.LinkLabel LinkLabel1 { get; set; }
        internal virtual System.Windows.Forms.DataGridView DataGridViewSERIAL_DATA { get; set; }
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn SERIAL_UNID { get; set; }
        internal virtual System.Windows.Forms.TabPage TabPageREPORT_DATA { get; set; }
        internal virtual System.Windows.Forms.Label Label40 { get; set; }
        internal virtual System.Windows.Forms.ComboBox ComboBoxREPORT_L { get; set; }
        internal virtual System.Windows.Forms.Label Label41 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxREPORT_R { get; set; }
        internal virtual System.Windows.Forms.Button ButtonREPORT_DATADoAdd { get; set; }
        internal virtual System.Windows.Forms.Button ButtonREPORT_DATADoDeleteAll { get; set; }
        internal virtual System.Windows.Forms.DataGridView DataGridViewREPORT_DATA { get; set; }
        internal virtual System.Windows.Forms.TabPage TabPageCERT_DATA { get; set; }
        internal virtual System.Windows.Forms.Label Label42 { get; set; }
        internal virtual System.Windows.Forms.ComboBox ComboBoxCERT_T { get; set; }
        internal virtual System.Windows.Forms.Label Label43 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxCERT_N { get; set; }
        internal virtual System.Windows.Forms.Label Label44 { get; set; }
        internal virtual System.Windows.Forms.MaskedTextBox MaskedTextBoxCERT_D { get; set; }
        internal virtual System.Windows.Forms.DateTimePicker DateTimePickerCERT_D { get; set; }
        internal virtual System.Windows.Forms.Label Label45 { get; set; }
        internal virtual System.Windows.Forms.DateTimePicker DateTimePickerCERT_E { get; set; }
        internal virtual System.Windows.Forms.Label LabelCERT_UNID { get; set; }
        internal virtual System.Windows.Forms.Button ButtonCERT_DATADoAdd { get; set; }
        internal virtual System.Windows.Forms.Button ButtonCERT_DATADoUpdate { get; set; }
        internal virtual System.Windows.Forms.Button ButtonCERT_DATADoDelete { get; set; }
        internal virtual System.Windows.Forms.DataGridView DataGridViewCERT_DATA { get; set; }
        internal virtual System.Windows.Forms.Label Label46 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxPostponeRsp { get; set; }
        internal virtual System.Windows.Forms.Label Label47 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxDESIGED_DATACompanyUID { get; set; }
        internal virtual System.Windows.Forms.Label Label48 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxDESIGED_DATANameChinese { get; set; }
        internal virtual System.Windows.Forms.Label Label49 { get; set; }
        internal virtual System.Windows.Forms.Label Label50 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxDESIGED_DATANameOfManager { get; set; }
        internal virtual System.Windows.Forms.Label Label51 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxDESIGED_DATANameOfContact { get; set; }
        internal virtual System.Windows.Forms.Label Label52 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxDESIGED_DATATelOfContact { get; set; }
        internal virtual System.Windows.Forms.Label Label53 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxDESIGED_DATAFaxOfContact { get; set; }
        internal virtual System.Windows.Forms.Label Label54 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxDESIGED_DATAEmail { get; set; }
        internal virtual System.Windows.Forms.Label Label55 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxDESIGED_DATAProductName { get; set; }
        internal virtual System.Windows.Forms.Label Label56 { get; set; }
        internal virtual System.Windows.Forms.MaskedTextBox MaskedTextBoxDESIGED_DATACertDate { get; set; }
        internal virtual System.Windows.Forms.DateTimePicker DateTimePickerDESIGED_DATACertDate { get; set; }
        internal virtual System.Windows.Forms.Label Label57 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxTRANS_DATA_MApplyNo { get; set; }
        internal virtual System.Windows.Forms.Label Label58 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxTRANS_DATA_MCompanyUID { get; set; }
        internal virtual System.Windows.Forms.Label Label59 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxTRANS_DATA_MNameChinese { get; set; }
        internal virtual System.Windows.Forms.Label Label60 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxTRANS_DATA_MAddressChinese { get; set; }
        internal virtual System.Windows.Forms.Label Label61 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxTRANS_DATA_MNameOfManager { get; set; }
        internal virtual System.Windows.Forms.Label Label62 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxTRANS_DATA_MNameOfContact { get; set; }
        internal virtual System.Windows.Forms.Label Label63 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxTRANS_DATA_MTelOfContact { get; set; }
        internal virtual System.Windows.Forms.Label Label64 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxTRANS_DATA_MFaxOfContact { get; set; }
        internal virtual System.Windows.Forms.Label Label65 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxTRANS_DATA_MMail { get; set; }
        internal virtual System.Windows.Forms.Label Label66 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxTRANS_N { get; set; }
        internal virtual System.Windows.Forms.Label LabelTRANS_UNID { get; set; }
        internal virtual System.Windows.Forms.Button ButtonTRANS_DATAToTop { get; set; }
        internal virtual System.Windows.Forms.Button ButtonTRANS_DATAToPrevious { get; set; }
        internal virtual System.Windows.Forms.Button ButtonTRANS_DATAToNext { get; set; }
        internal virtual System.Windows.Forms.Button ButtonTRANS_DATAToBottom { get; set; }
        internal virtual System.Windows.Forms.Button ButtonTRANS_DATADoAdd { get; set; }
        internal virtual System.Windows.Forms.Button ButtonTRANS_DATADoUpdate { get; set; }
        internal virtual System.Windows.Forms.Button ButtonTRANS_DATADoDelete { get; set; }
        internal virtual System.Windows.Forms.Button ButtonTRANS_DATADoDeleteAll { get; set; }
        internal virtual System.Windows.Forms.DataGridView DataGridViewTRANS_DATA_D { get; set; }
        internal virtual System.Windows.Forms.Label Label67 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxCASECHANGE_DATAContact { get; set; }
        internal virtual System.Windows.Forms.Label Label68 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxCASECHANGE_DATAContactTel { get; set; }
        internal virtual System.Windows.Forms.Label Label69 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxCASECHANGE_DATAContactFax { get; set; }
        internal virtual System.Windows.Forms.Label Label70 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxCASECHANGE_C { get; set; }
        internal virtual System.Windows.Forms.ComboBox ComboBoxCASECHANGE_C { get; set; }
        internal virtual System.Windows.Forms.Label Label71 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxCASECHANGE_B { get; set; }
        internal virtual System.Windows.Forms.Label Label72 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxCASECHANGE_A { get; set; }
        internal virtual System.Windows.Forms.Label LabelCASECHANGE_UNID { get; set; }
        internal virtual System.Windows.Forms.Button ButtonCASECHANGE_DATADoAdd { get; set; }
        internal virtual System.Windows.Forms.Button ButtonCASECHANGE_DATADoUpdate { get; set; }
        internal virtual System.Windows.Forms.Button ButtonCASECHANGE_DATADoDelete { get; set; }
        internal virtual System.Windows.Forms.DataGridView DataGridViewCASECHANGE_DATA { get; set; }
        internal virtual System.Windows.Forms.Label Label73 { get; set; }
        internal virtual System.Windows.Forms.Label Label74 { get; set; }
        internal virtual System.Windows.Forms.Label Label85 { get; set; }
        internal virtual System.Windows.Forms.Label Label87 { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAGENT_SALEAgent_NameOfManager { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAGENT_SALEAgent_NameOfContact { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAGENT_SALEAgent_TelOfContact { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAGENT_SALEAgent_Email { get; set; }
        internal virtual System.Windows.Forms.MaskedTextBox MaskedTextBoxAGENT_SALEAgent_Date { get; set; }
        internal virtual System.Windows.Forms.TextBox TextBoxAgent_Serial { get; set; }
        internal virtual System.Windows.Forms.Label LabelAgent_UNID { get; set; }
        internal virtual System.Windows.Forms.Button ButtonAgent_SerialToTop { get; set; }
        internal virtual System.Windows.Forms.Button ButtonAgent_SerialToPrevious { get; set; }
        internal virtual System.Windows.Forms.Button ButtonAgent_SerialToNext { get; set; }
        internal virtual System.Windows.Forms.Button ButtonAgent_SerialToBottom { get; set; }
        internal virtual System.Windows.Forms.Button ButtonAgent_SerialDoAdd { get; set; }
        internal virtual System.Windows.Forms.Button ButtonAgent_SerialDoUpdate { get; set; }
        internal virtual System.Windows.Forms.Button ButtonAgent_SerialDoDelete { get; set; }
        internal virtual System.Windows.Forms.Button ButtonAgent_SerialDoDeleteAll { get; set; }
        internal virtual System.Windows.Forms.DataGridView DataGridViewAGENT_SERIAL { get; set; }

        /// <summary>Creates the controls of the form; the event handlers are those of the other MainForm parts.</summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.MenuStrip1 = new System.Windows.Forms.MenuStrip();
            this.檔案ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.開啟新檔ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.開啟ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.關閉檔案ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.儲存檔案ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.另存新檔ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.結束ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.列印ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.列印申請書ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.列印相關附件ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.說明ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.更新UToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.關於ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.OpenFileDialog1 = new System.Windows.Forms.OpenFileDialog();
            this.OpenFileDialog2 = new System.Windows.Forms.OpenFileDialog();
            this.SaveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
            this.MainTabControl = new System.Windows.Forms.TabControl();
            this.TabPageAPPLY_KIND = new System.Windows.Forms.TabPage();
            this.Label1 = new System.Windows.Forms.Label();
            this.ComboBoxTO_ORG = new System.Windows.Forms.ComboBox();
            this.Label2 = new System.Windows.Forms.Label();
            this.TextBoxFACTVRE_CODE = new System.Windows.Forms.TextBox();
            this.RadioButtonKind1 = new System.Windows.Forms.RadioButton();
            this.RadioButtonAPPLY_Update = new System.Windows.Forms.RadioButton();
            this.CheckBoxIsKind8 = new System.Windows.Forms.CheckBox();
            this.Label3 = new System.Windows.Forms.Label();
            this.TextBoxAPPLY_NO = new System.Windows.Forms.TextBox();
            this.GroupBoxkind2 = new System.Windows.Forms.GroupBox();
            this.RadioButtonKind2 = new System.Windows.Forms.RadioButton();
            this.RadioButtonKind3 = new System.Windows.Forms.RadioButton();
            this.RadioButtonKind4 = new System.Windows.Forms.RadioButton();
            this.RadioButtonKind5 = new System.Windows.Forms.RadioButton();
            this.RadioButtonKind6 = new System.Windows.Forms.RadioButton();
            this.RadioButtonKind7 = new System.Windows.Forms.RadioButton();
            this.RadioButtonKind10 = new System.Windows.Forms.RadioButton();
            this.GroupBoxModule = new System.Windows.Forms.GroupBox();
            this.RadioButtonModule1 = new System.Windows.Forms.RadioButton();
            this.RadioButtonModule2 = new System.Windows.Forms.RadioButton();
            this.RadioButtonModule3 = new System.Windows.Forms.RadioButton();
            this.RadioButtonModule4 = new System.Windows.Forms.RadioButton();
            this.RadioButtonModule5 = new System.Windows.Forms.RadioButton();
            this.RadioButtonModule6 = new System.Windows.Forms.RadioButton();
            this.RadioButtonModule7 = new System.Windows.Forms.RadioButton();
            this.Label4 = new System.Windows.Forms.Label();
            this.DataGridViewAttach_FileM = new System.Windows.Forms.DataGridView();
            this.RowCount = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.Doc_Type_Name = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.Doc_Kind_Name = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.FileCount = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.Label5 = new System.Windows.Forms.Label();
            this.LabelRowCount = new System.Windows.Forms.Label();
            this.LabelDoc_Type_Name = new System.Windows.Forms.Label();
            this.LabelDoc_Kind_Name = new System.Windows.Forms.Label();
            this.Attach_FileAdd = new System.Windows.Forms.Button();
            this.lbEditRowIndex = new System.Windows.Forms.Label();
            this.DataGridViewAttach_FileD = new System.Windows.Forms.DataGridView();
            this.DeleteFile = new System.Windows.Forms.DataGridViewButtonColumn();
            this.File_NameD = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.FileSortName = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.TabPageAPPLY_NO = new System.Windows.Forms.TabPage();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.Label6 = new System.Windows.Forms.Label();
            this.TextBoxAPPLY_DATACompanyID = new System.Windows.Forms.TextBox();
            this.Label7 = new System.Windows.Forms.Label();
            this.TextBoxAPPLY_DATANameChinese = new System.Windows.Forms.TextBox();
            this.Label8 = new System.Windows.Forms.Label();
            this.TextBoxAPPLY_DATANameEnglish = new System.Windows.Forms.TextBox();
            this.Label9 = new System.Windows.Forms.Label();
            this.TextBoxAPPLY_DATAAddressChinese = new System.Windows.Forms.TextBox();
            this.Label10 = new System.Windows.Forms.Label();
            this.TextBoxAPPLY_DATANameOfManager = new System.Windows.Forms.TextBox();
            this.Label11 = new System.Windows.Forms.Label();
            this.TextBoxAPPLY_DATAManagerEmail = new System.Windows.Forms.TextBox();
            this.Label12 = new System.Windows.Forms.Label();
            this.TextBoxAPPLY_DATANameOfContact = new System.Windows.Forms.TextBox();
            this.Label13 = new System.Windows.Forms.Label();
            this.TextBoxAPPLY_DATATelOfContact = new System.Windows.Forms.TextBox();
            this.Label14 = new System.Windows.Forms.Label();
            this.TextBoxAPPLY_DATAFaxOfContact = new System.Windows.Forms.TextBox();
            this.Label15 = new System.Windows.Forms.Label();
            this.TextBoxAPPLY_DATAEmail = new System.Windows.Forms.TextBox();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.Label16 = new System.Windows.Forms.Label();
            this.TextBoxAgent_CompanyID = new System.Windows.Forms.TextBox();
            this.Label17 = new System.Windows.Forms.Label();
            this.TextBoxAgent_NameChinese = new System.Windows.Forms.TextBox();
            this.Label18 = new System.Windows.Forms.Label();
            this.TextBoxAgent_AddressChinese = new System.Windows.Forms.TextBox();
            this.Label19 = new System.Windows.Forms.Label();
            this.TextBoxAgent_NameOfContact = new System.Windows.Forms.TextBox();
            this.Label20 = new System.Windows.Forms.Label();
            this.TextBoxAgent_TelOfContact = new System.Windows.Forms.TextBox();
            this.Label21 = new System.Windows.Forms.Label();
            this.TextBoxAgent_FaxOfContact = new System.Windows.Forms.TextBox();
            this.Label22 = new System.Windows.Forms.Label();
            this.TextBoxAgent_Email = new System.Windows.Forms.TextBox();
            this.TabPageAPPLY_DATA = new System.Windows.Forms.TabPage();
            this.APPLY_DATATabControl = new System.Windows.Forms.TabControl();
            this.TabPageFACTORY_DATA = new System.Windows.Forms.TabPage();
            this.Label23 = new System.Windows.Forms.Label();
            this.TextBoxFACTORY_DATA_FACTORY_U1 = new System.Windows.Forms.TextBox();
            this.Label24 = new System.Windows.Forms.Label();
            this.TextBoxFACTORY_DATA_FACTORY_D1 = new System.Windows.Forms.TextBox();
            this.ComboBoxFACTORY_DATA_FACTORY_D1 = new System.Windows.Forms.ComboBox();
            this.Label25 = new System.Windows.Forms.Label();
            this.TextBoxFACTORY_DATA_FACTORY_N1 = new System.Windows.Forms.TextBox();
            this.Label26 = new System.Windows.Forms.Label();
            this.TextBoxFACTORY_DATA_FACTORY_N1E = new System.Windows.Forms.TextBox();
            this.Label27 = new System.Windows.Forms.Label();
            this.TextBoxFACTORY_DATA_FACTORY_A1 = new System.Windows.Forms.TextBox();
            this.Label31 = new System.Windows.Forms.Label();
            this.TextBoxFACTORY_DATA_FACTORY_A1E = new System.Windows.Forms.TextBox();
            this.Label92 = new System.Windows.Forms.Label();
            this.TextBoxFACTORY_DATA_FACTORY_M1 = new System.Windows.Forms.TextBox();
            this.ComboBoxFACTORY_DATA_FACTORY_M1 = new System.Windows.Forms.ComboBox();
            this.Label28 = new System.Windows.Forms.Label();
            this.TextBoxFACTORY_DATA_FACTORY_O1 = new System.Windows.Forms.TextBox();
            this.ComboBoxFACTORY_DATA_FACTORY_O1 = new System.Windows.Forms.ComboBox();
            this.Label90 = new System.Windows.Forms.Label();
            this.Label97 = new System.Windows.Forms.Label();
            this.TextBoxFACTORY_DATA_FACTORY_S1 = new System.Windows.Forms.TextBox();
            this.ComboBoxFACTORY_DATA_FACTORY_S1 = new System.Windows.Forms.ComboBox();
            this.Label29 = new System.Windows.Forms.Label();
            this.TextBoxFACTORY_DATA_FACTORY_R1 = new System.Windows.Forms.TextBox();
            this.Label91 = new System.Windows.Forms.Label();
            this.Label30 = new System.Windows.Forms.Label();
            this.MaskedTextBoxFACTORY_DATA_FACTORY_C1 = new System.Windows.Forms.MaskedTextBox();
            this.DateTimePickerFACTORY_DATA_FACTORY_C1 = new System.Windows.Forms.DateTimePicker();
            this.LabelFACTORY_UNID = new System.Windows.Forms.Label();
            this.ButtonFACTORY_DATAToTop = new System.Windows.Forms.Button();
            this.ButtonFACTORY_DATAToPrevious = new System.Windows.Forms.Button();
            this.ButtonFACTORY_DATAToNext = new System.Windows.Forms.Button();
            this.ButtonFACTORY_DATAToBottom = new System.Windows.Forms.Button();
            this.ButtonFACTORY_DATADoAdd = new System.Windows.Forms.Button();
            this.ButtonFACTORY_DATADoUpdate = new System.Windows.Forms.Button();
            this.ButtonFACTORY_DATADoDelete = new System.Windows.Forms.Button();
            this.ButtonFACTORY_DATADoDeleteAll = new System.Windows.Forms.Button();
            this.DataGridViewFACTORY_DATA = new System.Windows.Forms.DataGridView();
            this.FACTORY_UNID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.FACTORY_N = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.FACTORY_A = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.FACTORY_O = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.FACTORY_R = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.TabPagePRODUCT_DATA = new System.Windows.Forms.TabPage();
            this.Label32 = new System.Windows.Forms.Label();
            this.TextBoxPRODUCT_DATACName = new System.Windows.Forms.TextBox();
            this.Label33 = new System.Windows.Forms.Label();
            this.TextBoxPRODUCT_DATAEName = new System.Windows.Forms.TextBox();
            this.Label34 = new System.Windows.Forms.Label();
            this.TextBoxPRODUCT_DATAType = new System.Windows.Forms.TextBox();
            this.Label35 = new System.Windows.Forms.Label();
            this.TextBoxPre_Audit = new System.Windows.Forms.TextBox();
            this.PRODUCT_DATATabControl = new System.Windows.Forms.TabControl();
            this.TabPageCCC_CODE = new System.Windows.Forms.TabPage();
            this.Label36 = new System.Windows.Forms.Label();
            this.TextBoxCCC_Code = new System.Windows.Forms.MaskedTextBox();
            this.LabelCCC_Code_UNID = new System.Windows.Forms.Label();
            this.ButtonPRODUCT_DATA_CCC_CODEToTop = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_CCC_CODEToPrevious = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_CCC_CODEToNext = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_CCC_CODEToBottom = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_CCC_CODEDoAdd = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_CCC_CODEDoUpdate = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_CCC_CODEDoDelete = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll = new System.Windows.Forms.Button();
            this.DataGridViewCCC_CODE = new System.Windows.Forms.DataGridView();
            this.CCC_Code_UNID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.CCC_Code = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.TabPagePROD_KIND = new System.Windows.Forms.TabPage();
            this.Label37 = new System.Windows.Forms.Label();
            this.TextBoxPROD_Kind = new System.Windows.Forms.TextBox();
            this.ComboBoxPROD_Kind = new System.Windows.Forms.ComboBox();
            this.Label38 = new System.Windows.Forms.Label();
            this.ComboBoxPROD_Kind2 = new System.Windows.Forms.ComboBox();
            this.LabelPROD_UNID = new System.Windows.Forms.Label();
            this.ButtonPRODUCT_DATA_PROD_KINDToTop = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_PROD_KINDToPrevious = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_PROD_KINDToNext = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_PROD_KINDToBottom = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_PROD_KINDDoAdd = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_PROD_KINDDoUpdate = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_PROD_KINDDoDelete = new System.Windows.Forms.Button();
            this.ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll = new System.Windows.Forms.Button();
            this.DataGridViewPROD_KIND = new System.Windows.Forms.DataGridView();
            this.PROD_UNID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.PROD_Kind = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.TabPageSERIAL_DATA = new System.Windows.Forms.TabPage();
            this.Label39 = new System.Windows.Forms.Label();
            this.TextBoxSERIAL_S = new System.Windows.Forms.TextBox();
            this.ButtonSERIAL_DATADoAdd = new System.Windows.Forms.Button();
            this.ButtonSERIAL_DATADoDeleteAll = new System.Windows.Forms.Button();
            this.Button1 = new System.Windows.Forms.Button();
            this.LinkLabel1 = new System.Windows.Forms.LinkLabel();
            this.DataGridViewSERIAL_DATA = new System.Windows.Forms.DataGridView();
            this.SERIAL_UNID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.SERIAL_S = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.TabPageREPORT_DATA = new System.Windows.Forms.TabPage();
            this.Label40 = new System.Windows.Forms.Label();
            this.TextBoxREPORT_L = new System.Windows.Forms.TextBox();
            this.ComboBoxREPORT_L = new System.Windows.Forms.ComboBox();
            this.Label41 = new System.Windows.Forms.Label();
            this.TextBoxREPORT_R = new System.Windows.Forms.TextBox();
            this.ButtonREPORT_DATADoAdd = new System.Windows.Forms.Button();
            this.ButtonREPORT_DATADoDeleteAll = new System.Windows.Forms.Button();
            this.DataGridViewREPORT_DATA = new System.Windows.Forms.DataGridView();
            this.REPORT_UNID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.REPORT_L = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.REPORT_R = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.TabPageCERT_DATA = new System.Windows.Forms.TabPage();
            this.Label42 = new System.Windows.Forms.Label();
            this.TextBoxCERT_T = new System.Windows.Forms.TextBox();
            this.ComboBoxCERT_T = new System.Windows.Forms.ComboBox();
            this.Label43 = new System.Windows.Forms.Label();
            this.TextBoxCERT_N = new System.Windows.Forms.TextBox();
            this.Label44 = new System.Windows.Forms.Label();
            this.MaskedTextBoxCERT_D = new System.Windows.Forms.MaskedTextBox();
            this.DateTimePickerCERT_D = new System.Windows.Forms.DateTimePicker();
            this.Label45 = new System.Windows.Forms.Label();
            this.MaskedTextBoxCERT_E = new System.Windows.Forms.MaskedTextBox();
            this.DateTimePickerCERT_E = new System.Windows.Forms.DateTimePicker();
            this.LabelCERT_UNID = new System.Windows.Forms.Label();
            this.ButtonCERT_DATADoAdd = new System.Windows.Forms.Button();
            this.ButtonCERT_DATADoUpdate = new System.Windows.Forms.Button();
            this.ButtonCERT_DATADoDelete = new System.Windows.Forms.Button();
            this.DataGridViewCERT_DATA = new System.Windows.Forms.DataGridView();
            this.CERT_UNID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.CERT_T = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.CERT_N = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.CERT_D = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.CERT_E = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.CERT_D_DateTime = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.CERT_E_DateTime = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.TabPagePOSTPONE_CASE = new System.Windows.Forms.TabPage();
            this.Label46 = new System.Windows.Forms.Label();
            this.TextBoxPostponeRsp = new System.Windows.Forms.TextBox();
            this.TabPageDESIGED_DATA = new System.Windows.Forms.TabPage();
            this.Label47 = new System.Windows.Forms.Label();
            this.TextBoxDESIGED_DATACompanyUID = new System.Windows.Forms.TextBox();
            this.Label48 = new System.Windows.Forms.Label();
            this.TextBoxDESIGED_DATANameChinese = new System.Windows.Forms.TextBox();
            this.Label49 = new System.Windows.Forms.Label();
            this.TextBoxDESIGED_DATAAddressChinese = new System.Windows.Forms.TextBox();
            this.Label50 = new System.Windows.Forms.Label();
            this.TextBoxDESIGED_DATANameOfManager = new System.Windows.Forms.TextBox();
            this.Label51 = new System.Windows.Forms.Label();
            this.TextBoxDESIGED_DATANameOfContact = new System.Windows.Forms.TextBox();
            this.Label52 = new System.Windows.Forms.Label();
            this.TextBoxDESIGED_DATATelOfContact = new System.Windows.Forms.TextBox();
            this.Label53 = new System.Windows.Forms.Label();
            this.TextBoxDESIGED_DATAFaxOfContact = new System.Windows.Forms.TextBox();
            this.Label54 = new System.Windows.Forms.Label();
            this.TextBoxDESIGED_DATAEmail = new System.Windows.Forms.TextBox();
            this.Label55 = new System.Windows.Forms.Label();
            this.TextBoxDESIGED_DATAProductName = new System.Windows.Forms.TextBox();
            this.Label56 = new System.Windows.Forms.Label();
            this.MaskedTextBoxDESIGED_DATACertDate = new System.Windows.Forms.MaskedTextBox();
            this.DateTimePickerDESIGED_DATACertDate = new System.Windows.Forms.DateTimePicker();
            this.TabPageTRANS_DATA_M = new System.Windows.Forms.TabPage();
            this.Label57 = new System.Windows.Forms.Label();
            this.TextBoxTRANS_DATA_MApplyNo = new System.Windows.Forms.TextBox();
            this.Label58 = new System.Windows.Forms.Label();
            this.TextBoxTRANS_DATA_MCompanyUID = new System.Windows.Forms.TextBox();
            this.Label59 = new System.Windows.Forms.Label();
            this.TextBoxTRANS_DATA_MNameChinese = new System.Windows.Forms.TextBox();
            this.Label60 = new System.Windows.Forms.Label();
            this.TextBoxTRANS_DATA_MAddressChinese = new System.Windows.Forms.TextBox();
            this.Label61 = new System.Windows.Forms.Label();
            this.TextBoxTRANS_DATA_MNameOfManager = new System.Windows.Forms.TextBox();
            this.Label62 = new System.Windows.Forms.Label();
            this.TextBoxTRANS_DATA_MNameOfContact = new System.Windows.Forms.TextBox();
            this.Label63 = new System.Windows.Forms.Label();
            this.TextBoxTRANS_DATA_MTelOfContact = new System.Windows.Forms.TextBox();
            this.Label64 = new System.Windows.Forms.Label();
            this.TextBoxTRANS_DATA_MFaxOfContact = new System.Windows.Forms.TextBox();
            this.Label65 = new System.Windows.Forms.Label();
            this.TextBoxTRANS_DATA_MMail = new System.Windows.Forms.TextBox();
            this.Label66 = new System.Windows.Forms.Label();
            this.TextBoxTRANS_N = new System.Windows.Forms.TextBox();
            this.LabelTRANS_UNID = new System.Windows.Forms.Label();
            this.ButtonTRANS_DATAToTop = new System.Windows.Forms.Button();
            this.ButtonTRANS_DATAToPrevious = new System.Windows.Forms.Button();
            this.ButtonTRANS_DATAToNext = new System.Windows.Forms.Button();
            this.ButtonTRANS_DATAToBottom = new System.Windows.Forms.Button();
            this.ButtonTRANS_DATADoAdd = new System.Windows.Forms.Button();
            this.ButtonTRANS_DATADoUpdate = new System.Windows.Forms.Button();
            this.ButtonTRANS_DATADoDelete = new System.Windows.Forms.Button();
            this.ButtonTRANS_DATADoDeleteAll = new System.Windows.Forms.Button();
            this.DataGridViewTRANS_DATA_D = new System.Windows.Forms.DataGridView();
            this.TRANS_UNID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.TRANS_N = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.TabPageCASECHANGE_DATA = new System.Windows.Forms.TabPage();
            this.Label67 = new System.Windows.Forms.Label();
            this.TextBoxCASECHANGE_DATAContact = new System.Windows.Forms.TextBox();
            this.Label68 = new System.Windows.Forms.Label();
            this.TextBoxCASECHANGE_DATAContactTel = new System.Windows.Forms.TextBox();
            this.Label69 = new System.Windows.Forms.Label();
            this.TextBoxCASECHANGE_DATAContactFax = new System.Windows.Forms.TextBox();
            this.Label70 = new System.Windows.Forms.Label();
            this.TextBoxCASECHANGE_C = new System.Windows.Forms.TextBox();
            this.ComboBoxCASECHANGE_C = new System.Windows.Forms.ComboBox();
            this.Label71 = new System.Windows.Forms.Label();
            this.TextBoxCASECHANGE_B = new System.Windows.Forms.TextBox();
            this.Label72 = new System.Windows.Forms.Label();
            this.TextBoxCASECHANGE_A = new System.Windows.Forms.TextBox();
            this.LabelCASECHANGE_UNID = new System.Windows.Forms.Label();
            this.ButtonCASECHANGE_DATADoAdd = new System.Windows.Forms.Button();
            this.ButtonCASECHANGE_DATADoUpdate = new System.Windows.Forms.Button();
            this.ButtonCASECHANGE_DATADoDelete = new System.Windows.Forms.Button();
            this.DataGridViewCASECHANGE_DATA = new System.Windows.Forms.DataGridView();
            this.CASECHANGE_UNID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.CASECHANGE_C = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.CASECHANGE_S = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.CASECHANGE_B = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.CASECHANGE_A = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.TabPageAPPROVE_CASE = new System.Windows.Forms.TabPage();
            this.Label73 = new System.Windows.Forms.Label();
            this.TextBoxAPPROVE_CASEApprvRsp = new System.Windows.Forms.TextBox();
            this.Label74 = new System.Windows.Forms.Label();
            this.TextBoxAPPROVE_CASEAContact = new System.Windows.Forms.TextBox();
            this.Label85 = new System.Windows.Forms.Label();
            this.TextBoxAPPROVE_CASEAContactTel = new System.Windows.Forms.TextBox();
            this.Label87 = new System.Windows.Forms.Label();
            this.TextBoxAPPROVE_CASEAFax = new System.Windows.Forms.TextBox();
            this.TabPageAGENT_SALE = new System.Windows.Forms.TabPage();
            this.Label75 = new System.Windows.Forms.Label();
            this.TextBoxAGENT_SALEAgent_ApplyNo = new System.Windows.Forms.TextBox();
            this.Label80 = new System.Windows.Forms.Label();
            this.TextBoxAGENT_SALEAgent_NameChinese = new System.Windows.Forms.TextBox();
            this.Label77 = new System.Windows.Forms.Label();
            this.TextBoxAGENT_SALEAgent_AddressChinese = new System.Windows.Forms.TextBox();
            this.Label78 = new System.Windows.Forms.Label();
            this.TextBoxAGENT_SALEAgent_CompanyID = new System.Windows.Forms.TextBox();
            this.Label79 = new System.Windows.Forms.Label();
            this.TextBoxAGENT_SALEAgent_NameOfManager = new System.Windows.Forms.TextBox();
            this.Label81 = new System.Windows.Forms.Label();
            this.TextBoxAGENT_SALEAgent_NameOfContact = new System.Windows.Forms.TextBox();
            this.Label83 = new System.Windows.Forms.Label();
            this.TextBoxAGENT_SALEAgent_TelOfContact = new System.Windows.Forms.TextBox();
            this.Label82 = new System.Windows.Forms.Label();
            this.TextBoxAGENT_SALEAgent_Email = new System.Windows.Forms.TextBox();
            this.Label84 = new System.Windows.Forms.Label();
            this.TextBoxAGENT_SALEAgent_ProductName = new System.Windows.Forms.TextBox();
            this.Label86 = new System.Windows.Forms.Label();
            this.MaskedTextBoxAGENT_SALEAgent_Date = new System.Windows.Forms.MaskedTextBox();
            this.DateTimePickerAGENT_SALEAgent_Date = new System.Windows.Forms.DateTimePicker();
            this.Label76 = new System.Windows.Forms.Label();
            this.TextBoxAgent_Serial = new System.Windows.Forms.TextBox();
            this.LabelAgent_UNID = new System.Windows.Forms.Label();
            this.ButtonAgent_SerialToTop = new System.Windows.Forms.Button();
            this.ButtonAgent_SerialToPrevious = new System.Windows.Forms.Button();
            this.ButtonAgent_SerialToNext = new System.Windows.Forms.Button();
            this.ButtonAgent_SerialToBottom = new System.Windows.Forms.Button();
            this.ButtonAgent_SerialDoAdd = new System.Windows.Forms.Button();
            this.ButtonAgent_SerialDoUpdate = new System.Windows.Forms.Button();
            this.ButtonAgent_SerialDoDelete = new System.Windows.Forms.Button();
            this.ButtonAgent_SerialDoDeleteAll = new System.Windows.Forms.Button();
            this.DataGridViewAGENT_SERIAL = new System.Windows.Forms.DataGridView();
            this.Agent_UNID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.Agent_Serial = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.MenuStrip1.SuspendLayout();
            this.MainTabControl.SuspendLayout();
            this.TabPageAPPLY_KIND.SuspendLayout();
            this.GroupBoxkind2.SuspendLayout();
            this.GroupBoxModule.SuspendLayout();
            this.TabPageAPPLY_NO.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.GroupBox2.SuspendLayout();
            this.TabPageAPPLY_DATA.SuspendLayout();
            this.APPLY_DATATabControl.SuspendLayout();
            this.TabPageFACTORY_DATA.SuspendLayout();
            this.TabPagePRODUCT_DATA.SuspendLayout();
            this.PRODUCT_DATATabControl.SuspendLayout();
            this.TabPageCCC_CODE.SuspendLayout();
            this.TabPagePROD_KIND.SuspendLayout();
            this.TabPageSERIAL_DATA.SuspendLayout();
            this.TabPageREPORT_DATA.SuspendLayout();
            this.TabPageCERT_DATA.SuspendLayout();
            this.TabPagePOSTPONE_CASE.SuspendLayout();
            this.TabPageDESIGED_DATA.SuspendLayout();
            this.TabPageTRANS_DATA_M.SuspendLayout();
            this.TabPageCASECHANGE_DATA.SuspendLayout();
            this.TabPageAPPROVE_CASE.SuspendLayout();
            this.TabPageAGENT_SALE.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewAttach_FileM)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewAttach_FileD)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewFACTORY_DATA)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewCCC_CODE)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewPROD_KIND)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewSERIAL_DATA)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewREPORT_DATA)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewCERT_DATA)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewTRANS_DATA_D)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewCASECHANGE_DATA)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewAGENT_SERIAL)).BeginInit();
            this.TBFPDBDataSet = new PCS1121.TBFPDBDataSet();
            ((System.ComponentModel.ISupportInitialize)(this.TBFPDBDataSet)).BeginInit();
            this.SuspendLayout();
            // 
            // MenuStrip1
            // 
            this.MenuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.檔案ToolStripMenuItem,
            this.列印ToolStripMenuItem,
            this.說明ToolStripMenuItem});
            this.MenuStrip1.Name = "MenuStrip1";
            this.MenuStrip1.Location = new System.Drawing.Point(0, 0);
            this.MenuStrip1.Size = new System.Drawing.Size(1000, 24);
            // 
            // 檔案ToolStripMenuItem
            // 
            this.檔案ToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.開啟新檔ToolStripMenuItem,
            this.開啟ToolStripMenuItem,
            this.關閉檔案ToolStripMenuItem,
            this.儲存檔案ToolStripMenuItem,
            this.另存新檔ToolStripMenuItem,
            this.結束ToolStripMenuItem});
            this.檔案ToolStripMenuItem.Name = "檔案ToolStripMenuItem";
            this.檔案ToolStripMenuItem.Text = "檔案(&F)";
            // 
            // 開啟新檔ToolStripMenuItem
            // 
            this.開啟新檔ToolStripMenuItem.Name = "開啟新檔ToolStripMenuItem";
            this.開啟新檔ToolStripMenuItem.Text = "開啟新檔(&N)";
            // 
            // 開啟ToolStripMenuItem
            // 
            this.開啟ToolStripMenuItem.Name = "開啟ToolStripMenuItem";
            this.開啟ToolStripMenuItem.Text = "開啟(&O)";
            this.開啟ToolStripMenuItem.Click += new System.EventHandler(this.開啟ToolStripMenuItem_Click);
            this.開啟ToolStripMenuItem.Click += new System.EventHandler(this.Attach_FileCountChanged);
            // 
            // 關閉檔案ToolStripMenuItem
            // 
            this.關閉檔案ToolStripMenuItem.Name = "關閉檔案ToolStripMenuItem";
            this.關閉檔案ToolStripMenuItem.Text = "關閉檔案(&C)";
            // 
            // 儲存檔案ToolStripMenuItem
            // 
            this.儲存檔案ToolStripMenuItem.Name = "儲存檔案ToolStripMenuItem";
            this.儲存檔案ToolStripMenuItem.Text = "儲存檔案(&S)";
            // 
            // 另存新檔ToolStripMenuItem
            // 
            this.另存新檔ToolStripMenuItem.Name = "另存新檔ToolStripMenuItem";
            this.另存新檔ToolStripMenuItem.Text = "另存新檔(&A)";
            // 
            // 結束ToolStripMenuItem
            // 
            this.結束ToolStripMenuItem.Name = "結束ToolStripMenuItem";
            this.結束ToolStripMenuItem.Text = "結束(&X)";
            // 
            // 列印ToolStripMenuItem
            // 
            this.列印ToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.列印申請書ToolStripMenuItem,
            this.列印相關附件ToolStripMenuItem});
            this.列印ToolStripMenuItem.Name = "列印ToolStripMenuItem";
            this.列印ToolStripMenuItem.Text = "列印(&P)";
            // 
            // 列印申請書ToolStripMenuItem
            // 
            this.列印申請書ToolStripMenuItem.Name = "列印申請書ToolStripMenuItem";
            this.列印申請書ToolStripMenuItem.Text = "列印申請書";
            // 
            // 列印相關附件ToolStripMenuItem
            // 
            this.列印相關附件ToolStripMenuItem.Name = "列印相關附件ToolStripMenuItem";
            this.列印相關附件ToolStripMenuItem.Text = "列印相關附件";
            // 
            // 說明ToolStripMenuItem
            // 
            this.說明ToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.更新UToolStripMenuItem,
            this.關於ToolStripMenuItem});
            this.說明ToolStripMenuItem.Name = "說明ToolStripMenuItem";
            this.說明ToolStripMenuItem.Text = "說明(&H)";
            // 
            // 更新UToolStripMenuItem
            // 
            this.更新UToolStripMenuItem.Name = "更新UToolStripMenuItem";
            this.更新UToolStripMenuItem.Text = "更新(&U)";
            this.更新UToolStripMenuItem.Click += new System.EventHandler(this.更新UToolStripMenuItem_Click);
            // 
            // 關於ToolStripMenuItem
            // 
            this.關於ToolStripMenuItem.Name = "關於ToolStripMenuItem";
            this.關於ToolStripMenuItem.Text = "關於(&A)";
            // 
            // OpenFileDialog1
            // 
            this.OpenFileDialog1.FileName = "";
            // 
            // OpenFileDialog2
            // 
            this.OpenFileDialog2.FileName = "";
            this.OpenFileDialog2.Multiselect = true;
            // 
            // SaveFileDialog1
            // 
            // 
            // MainTabControl
            // 
            this.MainTabControl.Controls.Add(this.TabPageAPPLY_KIND);
            this.MainTabControl.Controls.Add(this.TabPageAPPLY_NO);
            this.MainTabControl.Controls.Add(this.TabPageAPPLY_DATA);
            this.MainTabControl.Controls.Add(this.TabPagePOSTPONE_CASE);
            this.MainTabControl.Controls.Add(this.TabPageDESIGED_DATA);
            this.MainTabControl.Controls.Add(this.TabPageTRANS_DATA_M);
            this.MainTabControl.Controls.Add(this.TabPageCASECHANGE_DATA);
            this.MainTabControl.Controls.Add(this.TabPageAPPROVE_CASE);
            this.MainTabControl.Controls.Add(this.TabPageAGENT_SALE);
            this.MainTabControl.Name = "MainTabControl";
            this.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.MainTabControl.SelectedIndex = 0;
            this.MainTabControl.TabIndex = 0;
            this.MainTabControl.MouseClick += new System.Windows.Forms.MouseEventHandler(this.MainTabControl_MouseClick);
            this.MainTabControl.ControlRemoved += new System.Windows.Forms.ControlEventHandler(this.MainTabControl_ControlRemoved);
            // 
            // TabPageAPPLY_KIND
            // 
            this.TabPageAPPLY_KIND.Controls.Add(this.Label1);
            this.TabPageAPPLY_KIND.Controls.Add(this.ComboBoxTO_ORG);
            this.TabPageAPPLY_KIND.Controls.Add(this.Label2);
            this.TabPageAPPLY_KIND.Controls.Add(this.TextBoxFACTVRE_CODE);
            this.TabPageAPPLY_KIND.Controls.Add(this.RadioButtonKind1);
            this.TabPageAPPLY_KIND.Controls.Add(this.RadioButtonAPPLY_Update);
            this.TabPageAPPLY_KIND.Controls.Add(this.CheckBoxIsKind8);
            this.TabPageAPPLY_KIND.Controls.Add(this.Label3);
            this.TabPageAPPLY_KIND.Controls.Add(this.TextBoxAPPLY_NO);
            this.TabPageAPPLY_KIND.Controls.Add(this.GroupBoxkind2);
            this.TabPageAPPLY_KIND.Controls.Add(this.GroupBoxModule);
            this.TabPageAPPLY_KIND.Controls.Add(this.Label4);
            this.TabPageAPPLY_KIND.Controls.Add(this.DataGridViewAttach_FileM);
            this.TabPageAPPLY_KIND.Controls.Add(this.Label5);
            this.TabPageAPPLY_KIND.Controls.Add(this.LabelRowCount);
            this.TabPageAPPLY_KIND.Controls.Add(this.LabelDoc_Type_Name);
            this.TabPageAPPLY_KIND.Controls.Add(this.LabelDoc_Kind_Name);
            this.TabPageAPPLY_KIND.Controls.Add(this.Attach_FileAdd);
            this.TabPageAPPLY_KIND.Controls.Add(this.lbEditRowIndex);
            this.TabPageAPPLY_KIND.Controls.Add(this.DataGridViewAttach_FileD);
            this.TabPageAPPLY_KIND.Name = "TabPageAPPLY_KIND";
            this.TabPageAPPLY_KIND.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageAPPLY_KIND.UseVisualStyleBackColor = true;
            this.TabPageAPPLY_KIND.TabIndex = 0;
            this.TabPageAPPLY_KIND.Text = "申請類別";
            // 
            // Label1
            // 
            this.Label1.Location = new System.Drawing.Point(15, 18);
            this.Label1.Name = "Label1";
            this.Label1.AutoSize = true;
            this.Label1.TabIndex = 0;
            this.Label1.Text = "受理機構";
            // 
            // ComboBoxTO_ORG
            // 
            this.ComboBoxTO_ORG.Location = new System.Drawing.Point(110, 15);
            this.ComboBoxTO_ORG.Name = "ComboBoxTO_ORG";
            this.ComboBoxTO_ORG.Size = new System.Drawing.Size(330, 20);
            this.ComboBoxTO_ORG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxTO_ORG.DisplayMember = "Code_Name";
            this.ComboBoxTO_ORG.ValueMember = "Code_Name";
            this.ComboBoxTO_ORG.FormattingEnabled = true;
            this.ComboBoxTO_ORG.TabIndex = 1;
            // 
            // Label2
            // 
            this.Label2.Location = new System.Drawing.Point(500, 18);
            this.Label2.Name = "Label2";
            this.Label2.AutoSize = true;
            this.Label2.TabIndex = 2;
            this.Label2.Text = "工廠代碼";
            // 
            // TextBoxFACTVRE_CODE
            // 
            this.TextBoxFACTVRE_CODE.Location = new System.Drawing.Point(590, 15);
            this.TextBoxFACTVRE_CODE.Name = "TextBoxFACTVRE_CODE";
            this.TextBoxFACTVRE_CODE.Size = new System.Drawing.Size(150, 22);
            this.TextBoxFACTVRE_CODE.TabIndex = 3;
            // 
            // RadioButtonKind1
            // 
            this.RadioButtonKind1.Location = new System.Drawing.Point(15, 50);
            this.RadioButtonKind1.Name = "RadioButtonKind1";
            this.RadioButtonKind1.AutoSize = true;
            this.RadioButtonKind1.UseVisualStyleBackColor = true;
            this.RadioButtonKind1.TabIndex = 4;
            this.RadioButtonKind1.Text = "新申請";
            this.RadioButtonKind1.CheckedChanged += new System.EventHandler(this.RadioButtonKind1_CheckedChanged);
            // 
            // RadioButtonAPPLY_Update
            // 
            this.RadioButtonAPPLY_Update.Location = new System.Drawing.Point(110, 50);
            this.RadioButtonAPPLY_Update.Name = "RadioButtonAPPLY_Update";
            this.RadioButtonAPPLY_Update.AutoSize = true;
            this.RadioButtonAPPLY_Update.UseVisualStyleBackColor = true;
            this.RadioButtonAPPLY_Update.TabIndex = 5;
            this.RadioButtonAPPLY_Update.Text = "換證／補證";
            this.RadioButtonAPPLY_Update.CheckedChanged += new System.EventHandler(this.RadioButtonAPPLY_Update_CheckedChanged);
            // 
            // CheckBoxIsKind8
            // 
            this.CheckBoxIsKind8.Location = new System.Drawing.Point(240, 50);
            this.CheckBoxIsKind8.Name = "CheckBoxIsKind8";
            this.CheckBoxIsKind8.AutoSize = true;
            this.CheckBoxIsKind8.UseVisualStyleBackColor = true;
            this.CheckBoxIsKind8.TabIndex = 6;
            this.CheckBoxIsKind8.Text = "自願性產品驗證";
            this.CheckBoxIsKind8.CheckedChanged += new System.EventHandler(this.CheckBoxIsKind8_CheckedChanged);
            // 
            // Label3
            // 
            this.Label3.Location = new System.Drawing.Point(500, 51);
            this.Label3.Name = "Label3";
            this.Label3.AutoSize = true;
            this.Label3.TabIndex = 7;
            this.Label3.Text = "證書號碼";
            // 
            // TextBoxAPPLY_NO
            // 
            this.TextBoxAPPLY_NO.Location = new System.Drawing.Point(590, 48);
            this.TextBoxAPPLY_NO.Name = "TextBoxAPPLY_NO";
            this.TextBoxAPPLY_NO.Size = new System.Drawing.Size(200, 22);
            this.TextBoxAPPLY_NO.Text = "CI";
            this.TextBoxAPPLY_NO.TabIndex = 8;
            this.TextBoxAPPLY_NO.Leave += new System.EventHandler(this.TextBoxAPPLY_NO_Leave);
            this.TextBoxAPPLY_NO.TextChanged += new System.EventHandler(this.TextBoxAPPLY_NO_TextChanged);
            // 
            // GroupBoxkind2
            // 
            this.GroupBoxkind2.Controls.Add(this.RadioButtonKind2);
            this.GroupBoxkind2.Controls.Add(this.RadioButtonKind3);
            this.GroupBoxkind2.Controls.Add(this.RadioButtonKind4);
            this.GroupBoxkind2.Controls.Add(this.RadioButtonKind5);
            this.GroupBoxkind2.Controls.Add(this.RadioButtonKind6);
            this.GroupBoxkind2.Controls.Add(this.RadioButtonKind7);
            this.GroupBoxkind2.Controls.Add(this.RadioButtonKind10);
            this.GroupBoxkind2.Location = new System.Drawing.Point(15, 80);
            this.GroupBoxkind2.Name = "GroupBoxkind2";
            this.GroupBoxkind2.Size = new System.Drawing.Size(960, 55);
            this.GroupBoxkind2.Enabled = false;
            this.GroupBoxkind2.TabIndex = 9;
            this.GroupBoxkind2.Text = "申請原因";
            // 
            // RadioButtonKind2
            // 
            this.RadioButtonKind2.Location = new System.Drawing.Point(15, 22);
            this.RadioButtonKind2.Name = "RadioButtonKind2";
            this.RadioButtonKind2.AutoSize = true;
            this.RadioButtonKind2.UseVisualStyleBackColor = true;
            this.RadioButtonKind2.Checked = true;
            this.RadioButtonKind2.TabStop = true;
            this.RadioButtonKind2.TabIndex = 0;
            this.RadioButtonKind2.Text = "增列系列型號";
            this.RadioButtonKind2.CheckedChanged += new System.EventHandler(this.RadioButtonKind2_CheckedChanged);
            // 
            // RadioButtonKind3
            // 
            this.RadioButtonKind3.Location = new System.Drawing.Point(140, 22);
            this.RadioButtonKind3.Name = "RadioButtonKind3";
            this.RadioButtonKind3.AutoSize = true;
            this.RadioButtonKind3.UseVisualStyleBackColor = true;
            this.RadioButtonKind3.TabIndex = 1;
            this.RadioButtonKind3.Text = "延展";
            this.RadioButtonKind3.CheckedChanged += new System.EventHandler(this.RadioButtonKind3_CheckedChanged);
            // 
            // RadioButtonKind4
            // 
            this.RadioButtonKind4.Location = new System.Drawing.Point(265, 22);
            this.RadioButtonKind4.Name = "RadioButtonKind4";
            this.RadioButtonKind4.AutoSize = true;
            this.RadioButtonKind4.UseVisualStyleBackColor = true;
            this.RadioButtonKind4.TabIndex = 2;
            this.RadioButtonKind4.Text = "授權";
            this.RadioButtonKind4.CheckedChanged += new System.EventHandler(this.RadioButtonKind4_CheckedChanged);
            // 
            // RadioButtonKind5
            // 
            this.RadioButtonKind5.Location = new System.Drawing.Point(390, 22);
            this.RadioButtonKind5.Name = "RadioButtonKind5";
            this.RadioButtonKind5.AutoSize = true;
            this.RadioButtonKind5.UseVisualStyleBackColor = true;
            this.RadioButtonKind5.TabIndex = 3;
            this.RadioButtonKind5.Text = "證書轉換";
            this.RadioButtonKind5.CheckedChanged += new System.EventHandler(this.RadioButtonKind5_CheckedChanged);
            // 
            // RadioButtonKind6
            // 
            this.RadioButtonKind6.Location = new System.Drawing.Point(515, 22);
            this.RadioButtonKind6.Name = "RadioButtonKind6";
            this.RadioButtonKind6.AutoSize = true;
            this.RadioButtonKind6.UseVisualStyleBackColor = true;
            this.RadioButtonKind6.TabIndex = 4;
            this.RadioButtonKind6.Text = "變更";
            this.RadioButtonKind6.CheckedChanged += new System.EventHandler(this.RadioButtonKind6_CheckedChanged);
            // 
            // RadioButtonKind7
            // 
            this.RadioButtonKind7.Location = new System.Drawing.Point(640, 22);
            this.RadioButtonKind7.Name = "RadioButtonKind7";
            this.RadioButtonKind7.AutoSize = true;
            this.RadioButtonKind7.UseVisualStyleBackColor = true;
            this.RadioButtonKind7.TabIndex = 5;
            this.RadioButtonKind7.Text = "核准案件";
            this.RadioButtonKind7.CheckedChanged += new System.EventHandler(this.RadioButtonKind7_CheckedChanged);
            // 
            // RadioButtonKind10
            // 
            this.RadioButtonKind10.Location = new System.Drawing.Point(765, 22);
            this.RadioButtonKind10.Name = "RadioButtonKind10";
            this.RadioButtonKind10.AutoSize = true;
            this.RadioButtonKind10.UseVisualStyleBackColor = true;
            this.RadioButtonKind10.TabIndex = 6;
            this.RadioButtonKind10.Text = "以他人名義銷售";
            this.RadioButtonKind10.CheckedChanged += new System.EventHandler(this.RadioButtonKind10_CheckedChanged);
            // 
            // GroupBoxModule
            // 
            this.GroupBoxModule.Controls.Add(this.RadioButtonModule1);
            this.GroupBoxModule.Controls.Add(this.RadioButtonModule2);
            this.GroupBoxModule.Controls.Add(this.RadioButtonModule3);
            this.GroupBoxModule.Controls.Add(this.RadioButtonModule4);
            this.GroupBoxModule.Controls.Add(this.RadioButtonModule5);
            this.GroupBoxModule.Controls.Add(this.RadioButtonModule6);
            this.GroupBoxModule.Controls.Add(this.RadioButtonModule7);
            this.GroupBoxModule.Location = new System.Drawing.Point(15, 140);
            this.GroupBoxModule.Name = "GroupBoxModule";
            this.GroupBoxModule.Size = new System.Drawing.Size(960, 55);
            this.GroupBoxModule.TabIndex = 10;
            this.GroupBoxModule.Text = "驗證登錄模式";
            // 
            // RadioButtonModule1
            // 
            this.RadioButtonModule1.Location = new System.Drawing.Point(15, 22);
            this.RadioButtonModule1.Name = "RadioButtonModule1";
            this.RadioButtonModule1.AutoSize = true;
            this.RadioButtonModule1.UseVisualStyleBackColor = true;
            this.RadioButtonModule1.TabIndex = 0;
            this.RadioButtonModule1.Text = "模式一";
            // 
            // RadioButtonModule2
            // 
            this.RadioButtonModule2.Location = new System.Drawing.Point(140, 22);
            this.RadioButtonModule2.Name = "RadioButtonModule2";
            this.RadioButtonModule2.AutoSize = true;
            this.RadioButtonModule2.UseVisualStyleBackColor = true;
            this.RadioButtonModule2.TabIndex = 1;
            this.RadioButtonModule2.Text = "模式二";
            // 
            // RadioButtonModule3
            // 
            this.RadioButtonModule3.Location = new System.Drawing.Point(265, 22);
            this.RadioButtonModule3.Name = "RadioButtonModule3";
            this.RadioButtonModule3.AutoSize = true;
            this.RadioButtonModule3.UseVisualStyleBackColor = true;
            this.RadioButtonModule3.TabIndex = 2;
            this.RadioButtonModule3.Text = "模式二加四";
            // 
            // RadioButtonModule4
            // 
            this.RadioButtonModule4.Location = new System.Drawing.Point(390, 22);
            this.RadioButtonModule4.Name = "RadioButtonModule4";
            this.RadioButtonModule4.AutoSize = true;
            this.RadioButtonModule4.UseVisualStyleBackColor = true;
            this.RadioButtonModule4.TabIndex = 3;
            this.RadioButtonModule4.Text = "模式二加五";
            // 
            // RadioButtonModule5
            // 
            this.RadioButtonModule5.Location = new System.Drawing.Point(515, 22);
            this.RadioButtonModule5.Name = "RadioButtonModule5";
            this.RadioButtonModule5.AutoSize = true;
            this.RadioButtonModule5.UseVisualStyleBackColor = true;
            this.RadioButtonModule5.TabIndex = 4;
            this.RadioButtonModule5.Text = "模式三";
            // 
            // RadioButtonModule6
            // 
            this.RadioButtonModule6.Location = new System.Drawing.Point(640, 22);
            this.RadioButtonModule6.Name = "RadioButtonModule6";
            this.RadioButtonModule6.AutoSize = true;
            this.RadioButtonModule6.UseVisualStyleBackColor = true;
            this.RadioButtonModule6.TabIndex = 5;
            this.RadioButtonModule6.Text = "模式二加七";
            // 
            // RadioButtonModule7
            // 
            this.RadioButtonModule7.Location = new System.Drawing.Point(765, 22);
            this.RadioButtonModule7.Name = "RadioButtonModule7";
            this.RadioButtonModule7.AutoSize = true;
            this.RadioButtonModule7.UseVisualStyleBackColor = true;
            this.RadioButtonModule7.TabIndex = 6;
            this.RadioButtonModule7.Text = "混合模式";
            this.RadioButtonModule7.CheckedChanged += new System.EventHandler(this.RadioButtonModule7_CheckedChanged);
            // 
            // Label4
            // 
            this.Label4.Location = new System.Drawing.Point(15, 203);
            this.Label4.Name = "Label4";
            this.Label4.AutoSize = true;
            this.Label4.TabIndex = 11;
            this.Label4.Text = "應檢附文件";
            // 
            // DataGridViewAttach_FileM
            // 
            this.DataGridViewAttach_FileM.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.RowCount,
            this.Doc_Type_Name,
            this.Doc_Kind_Name,
            this.FileCount});
            this.DataGridViewAttach_FileM.Location = new System.Drawing.Point(15, 225);
            this.DataGridViewAttach_FileM.Name = "DataGridViewAttach_FileM";
            this.DataGridViewAttach_FileM.Size = new System.Drawing.Size(600, 400);
            this.DataGridViewAttach_FileM.AllowUserToAddRows = false;
            this.DataGridViewAttach_FileM.AllowUserToDeleteRows = false;
            this.DataGridViewAttach_FileM.AutoGenerateColumns = false;
            this.DataGridViewAttach_FileM.ReadOnly = true;
            this.DataGridViewAttach_FileM.MultiSelect = false;
            this.DataGridViewAttach_FileM.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DataGridViewAttach_FileM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewAttach_FileM.TabIndex = 12;
            this.DataGridViewAttach_FileM.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.DataGridViewAttach_File_CellClick);
            this.DataGridViewAttach_FileM.DataBindingComplete += new System.Windows.Forms.DataGridViewBindingCompleteEventHandler(this.DataGridViewAttach_FileM_DataBindingComplete);
            // 
            // RowCount
            // 
            this.RowCount.Name = "RowCount";
            this.RowCount.DataPropertyName = "RowCount";
            this.RowCount.HeaderText = "項次";
            this.RowCount.Width = 50;
            this.RowCount.ReadOnly = true;
            // 
            // Doc_Type_Name
            // 
            this.Doc_Type_Name.Name = "Doc_Type_Name";
            this.Doc_Type_Name.DataPropertyName = "Doc_Type_Name";
            this.Doc_Type_Name.HeaderText = "文件類別";
            this.Doc_Type_Name.Width = 200;
            this.Doc_Type_Name.ReadOnly = true;
            // 
            // Doc_Kind_Name
            // 
            this.Doc_Kind_Name.Name = "Doc_Kind_Name";
            this.Doc_Kind_Name.DataPropertyName = "Doc_Kind_Name";
            this.Doc_Kind_Name.HeaderText = "文件名稱";
            this.Doc_Kind_Name.Width = 240;
            this.Doc_Kind_Name.ReadOnly = true;
            // 
            // FileCount
            // 
            this.FileCount.Name = "FileCount";
            this.FileCount.DataPropertyName = "FileCount";
            this.FileCount.HeaderText = "檔案數";
            this.FileCount.Width = 60;
            this.FileCount.ReadOnly = true;
            // 
            // Label5
            // 
            this.Label5.Location = new System.Drawing.Point(630, 228);
            this.Label5.Name = "Label5";
            this.Label5.AutoSize = true;
            this.Label5.TabIndex = 13;
            this.Label5.Text = "項次";
            // 
            // LabelRowCount
            // 
            this.LabelRowCount.Location = new System.Drawing.Point(680, 228);
            this.LabelRowCount.Name = "LabelRowCount";
            this.LabelRowCount.AutoSize = true;
            this.LabelRowCount.TabIndex = 14;
            this.LabelRowCount.Text = "";
            // 
            // LabelDoc_Type_Name
            // 
            this.LabelDoc_Type_Name.Location = new System.Drawing.Point(630, 250);
            this.LabelDoc_Type_Name.Name = "LabelDoc_Type_Name";
            this.LabelDoc_Type_Name.Size = new System.Drawing.Size(345, 40);
            this.LabelDoc_Type_Name.TabIndex = 15;
            this.LabelDoc_Type_Name.Text = "";
            // 
            // LabelDoc_Kind_Name
            // 
            this.LabelDoc_Kind_Name.Location = new System.Drawing.Point(630, 295);
            this.LabelDoc_Kind_Name.Name = "LabelDoc_Kind_Name";
            this.LabelDoc_Kind_Name.Size = new System.Drawing.Size(345, 40);
            this.LabelDoc_Kind_Name.TabIndex = 16;
            this.LabelDoc_Kind_Name.Text = "";
            // 
            // Attach_FileAdd
            // 
            this.Attach_FileAdd.Location = new System.Drawing.Point(630, 342);
            this.Attach_FileAdd.Name = "Attach_FileAdd";
            this.Attach_FileAdd.Size = new System.Drawing.Size(100, 28);
            this.Attach_FileAdd.UseVisualStyleBackColor = true;
            this.Attach_FileAdd.TabIndex = 17;
            this.Attach_FileAdd.Text = "選擇檔案";
            this.Attach_FileAdd.Click += new System.EventHandler(this.Attach_FileAdd_Click);
            this.Attach_FileAdd.Click += new System.EventHandler(this.Attach_FileCountChanged);
            // 
            // lbEditRowIndex
            // 
            this.lbEditRowIndex.Location = new System.Drawing.Point(740, 348);
            this.lbEditRowIndex.Name = "lbEditRowIndex";
            this.lbEditRowIndex.AutoSize = true;
            this.lbEditRowIndex.Visible = false;
            this.lbEditRowIndex.TabIndex = 18;
            this.lbEditRowIndex.Text = "0";
            // 
            // DataGridViewAttach_FileD
            // 
            this.DataGridViewAttach_FileD.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.DeleteFile,
            this.File_NameD,
            this.FileSortName});
            this.DataGridViewAttach_FileD.Location = new System.Drawing.Point(630, 380);
            this.DataGridViewAttach_FileD.Name = "DataGridViewAttach_FileD";
            this.DataGridViewAttach_FileD.Size = new System.Drawing.Size(345, 245);
            this.DataGridViewAttach_FileD.AllowUserToAddRows = false;
            this.DataGridViewAttach_FileD.AllowUserToDeleteRows = false;
            this.DataGridViewAttach_FileD.AutoGenerateColumns = false;
            this.DataGridViewAttach_FileD.ReadOnly = true;
            this.DataGridViewAttach_FileD.MultiSelect = false;
            this.DataGridViewAttach_FileD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DataGridViewAttach_FileD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewAttach_FileD.TabIndex = 19;
            this.DataGridViewAttach_FileD.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.DataGridViewAttach_FileD_CellClick);
            this.DataGridViewAttach_FileD.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.Attach_FileCountChanged);
            this.DataGridViewAttach_FileD.DataBindingComplete += new System.Windows.Forms.DataGridViewBindingCompleteEventHandler(this.DataGridViewAttach_FileD_DataBindingComplete);
            // 
            // DeleteFile
            // 
            this.DeleteFile.Name = "DeleteFile";
            this.DeleteFile.HeaderText = "刪除";
            this.DeleteFile.Width = 50;
            this.DeleteFile.Text = "刪除";
            this.DeleteFile.UseColumnTextForButtonValue = true;
            this.DeleteFile.ReadOnly = true;
            // 
            // File_NameD
            // 
            this.File_NameD.Name = "File_NameD";
            this.File_NameD.DataPropertyName = "File_Name";
            this.File_NameD.HeaderText = "檔案";
            this.File_NameD.Visible = false;
            this.File_NameD.ReadOnly = true;
            // 
            // FileSortName
            // 
            this.FileSortName.Name = "FileSortName";
            this.FileSortName.HeaderText = "檔案名稱";
            this.FileSortName.Width = 260;
            this.FileSortName.ReadOnly = true;
            // 
            // TabPageAPPLY_NO
            // 
            this.TabPageAPPLY_NO.Controls.Add(this.GroupBox1);
            this.TabPageAPPLY_NO.Controls.Add(this.GroupBox2);
            this.TabPageAPPLY_NO.Name = "TabPageAPPLY_NO";
            this.TabPageAPPLY_NO.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageAPPLY_NO.UseVisualStyleBackColor = true;
            this.TabPageAPPLY_NO.TabIndex = 1;
            this.TabPageAPPLY_NO.Text = "申請人";
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.Label6);
            this.GroupBox1.Controls.Add(this.TextBoxAPPLY_DATACompanyID);
            this.GroupBox1.Controls.Add(this.Label7);
            this.GroupBox1.Controls.Add(this.TextBoxAPPLY_DATANameChinese);
            this.GroupBox1.Controls.Add(this.Label8);
            this.GroupBox1.Controls.Add(this.TextBoxAPPLY_DATANameEnglish);
            this.GroupBox1.Controls.Add(this.Label9);
            this.GroupBox1.Controls.Add(this.TextBoxAPPLY_DATAAddressChinese);
            this.GroupBox1.Controls.Add(this.Label10);
            this.GroupBox1.Controls.Add(this.TextBoxAPPLY_DATANameOfManager);
            this.GroupBox1.Controls.Add(this.Label11);
            this.GroupBox1.Controls.Add(this.TextBoxAPPLY_DATAManagerEmail);
            this.GroupBox1.Controls.Add(this.Label12);
            this.GroupBox1.Controls.Add(this.TextBoxAPPLY_DATANameOfContact);
            this.GroupBox1.Controls.Add(this.Label13);
            this.GroupBox1.Controls.Add(this.TextBoxAPPLY_DATATelOfContact);
            this.GroupBox1.Controls.Add(this.Label14);
            this.GroupBox1.Controls.Add(this.TextBoxAPPLY_DATAFaxOfContact);
            this.GroupBox1.Controls.Add(this.Label15);
            this.GroupBox1.Controls.Add(this.TextBoxAPPLY_DATAEmail);
            this.GroupBox1.Location = new System.Drawing.Point(15, 10);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(960, 245);
            this.GroupBox1.TabIndex = 0;
            this.GroupBox1.Text = "申請人資料";
            // 
            // Label6
            // 
            this.Label6.Location = new System.Drawing.Point(15, 28);
            this.Label6.Name = "Label6";
            this.Label6.AutoSize = true;
            this.Label6.TabIndex = 0;
            this.Label6.Text = "統一編號";
            // 
            // TextBoxAPPLY_DATACompanyID
            // 
            this.TextBoxAPPLY_DATACompanyID.Location = new System.Drawing.Point(175, 25);
            this.TextBoxAPPLY_DATACompanyID.Name = "TextBoxAPPLY_DATACompanyID";
            this.TextBoxAPPLY_DATACompanyID.Size = new System.Drawing.Size(150, 22);
            this.TextBoxAPPLY_DATACompanyID.TabIndex = 1;
            // 
            // Label7
            // 
            this.Label7.Location = new System.Drawing.Point(15, 58);
            this.Label7.Name = "Label7";
            this.Label7.AutoSize = true;
            this.Label7.TabIndex = 2;
            this.Label7.Text = "公司或營業所名稱(中)";
            // 
            // TextBoxAPPLY_DATANameChinese
            // 
            this.TextBoxAPPLY_DATANameChinese.Location = new System.Drawing.Point(175, 55);
            this.TextBoxAPPLY_DATANameChinese.Name = "TextBoxAPPLY_DATANameChinese";
            this.TextBoxAPPLY_DATANameChinese.Size = new System.Drawing.Size(700, 22);
            this.TextBoxAPPLY_DATANameChinese.TabIndex = 3;
            // 
            // Label8
            // 
            this.Label8.Location = new System.Drawing.Point(15, 88);
            this.Label8.Name = "Label8";
            this.Label8.AutoSize = true;
            this.Label8.TabIndex = 4;
            this.Label8.Text = "公司或營業所名稱(英)";
            // 
            // TextBoxAPPLY_DATANameEnglish
            // 
            this.TextBoxAPPLY_DATANameEnglish.Location = new System.Drawing.Point(175, 85);
            this.TextBoxAPPLY_DATANameEnglish.Name = "TextBoxAPPLY_DATANameEnglish";
            this.TextBoxAPPLY_DATANameEnglish.Size = new System.Drawing.Size(700, 22);
            this.TextBoxAPPLY_DATANameEnglish.TabIndex = 5;
            // 
            // Label9
            // 
            this.Label9.Location = new System.Drawing.Point(15, 118);
            this.Label9.Name = "Label9";
            this.Label9.AutoSize = true;
            this.Label9.TabIndex = 6;
            this.Label9.Text = "地址";
            // 
            // TextBoxAPPLY_DATAAddressChinese
            // 
            this.TextBoxAPPLY_DATAAddressChinese.Location = new System.Drawing.Point(175, 115);
            this.TextBoxAPPLY_DATAAddressChinese.Name = "TextBoxAPPLY_DATAAddressChinese";
            this.TextBoxAPPLY_DATAAddressChinese.Size = new System.Drawing.Size(700, 22);
            this.TextBoxAPPLY_DATAAddressChinese.TabIndex = 7;
            // 
            // Label10
            // 
            this.Label10.Location = new System.Drawing.Point(15, 148);
            this.Label10.Name = "Label10";
            this.Label10.AutoSize = true;
            this.Label10.TabIndex = 8;
            this.Label10.Text = "負責人";
            // 
            // TextBoxAPPLY_DATANameOfManager
            // 
            this.TextBoxAPPLY_DATANameOfManager.Location = new System.Drawing.Point(175, 145);
            this.TextBoxAPPLY_DATANameOfManager.Name = "TextBoxAPPLY_DATANameOfManager";
            this.TextBoxAPPLY_DATANameOfManager.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAPPLY_DATANameOfManager.TabIndex = 9;
            // 
            // Label11
            // 
            this.Label11.Location = new System.Drawing.Point(480, 148);
            this.Label11.Name = "Label11";
            this.Label11.AutoSize = true;
            this.Label11.TabIndex = 10;
            this.Label11.Text = "負責人電子郵件";
            // 
            // TextBoxAPPLY_DATAManagerEmail
            // 
            this.TextBoxAPPLY_DATAManagerEmail.Location = new System.Drawing.Point(610, 145);
            this.TextBoxAPPLY_DATAManagerEmail.Name = "TextBoxAPPLY_DATAManagerEmail";
            this.TextBoxAPPLY_DATAManagerEmail.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAPPLY_DATAManagerEmail.TabIndex = 11;
            // 
            // Label12
            // 
            this.Label12.Location = new System.Drawing.Point(15, 178);
            this.Label12.Name = "Label12";
            this.Label12.AutoSize = true;
            this.Label12.TabIndex = 12;
            this.Label12.Text = "聯絡人";
            // 
            // TextBoxAPPLY_DATANameOfContact
            // 
            this.TextBoxAPPLY_DATANameOfContact.Location = new System.Drawing.Point(175, 175);
            this.TextBoxAPPLY_DATANameOfContact.Name = "TextBoxAPPLY_DATANameOfContact";
            this.TextBoxAPPLY_DATANameOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAPPLY_DATANameOfContact.TabIndex = 13;
            // 
            // Label13
            // 
            this.Label13.Location = new System.Drawing.Point(480, 178);
            this.Label13.Name = "Label13";
            this.Label13.AutoSize = true;
            this.Label13.TabIndex = 14;
            this.Label13.Text = "電話";
            // 
            // TextBoxAPPLY_DATATelOfContact
            // 
            this.TextBoxAPPLY_DATATelOfContact.Location = new System.Drawing.Point(610, 175);
            this.TextBoxAPPLY_DATATelOfContact.Name = "TextBoxAPPLY_DATATelOfContact";
            this.TextBoxAPPLY_DATATelOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAPPLY_DATATelOfContact.TabIndex = 15;
            // 
            // Label14
            // 
            this.Label14.Location = new System.Drawing.Point(15, 208);
            this.Label14.Name = "Label14";
            this.Label14.AutoSize = true;
            this.Label14.TabIndex = 16;
            this.Label14.Text = "傳真";
            // 
            // TextBoxAPPLY_DATAFaxOfContact
            // 
            this.TextBoxAPPLY_DATAFaxOfContact.Location = new System.Drawing.Point(175, 205);
            this.TextBoxAPPLY_DATAFaxOfContact.Name = "TextBoxAPPLY_DATAFaxOfContact";
            this.TextBoxAPPLY_DATAFaxOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAPPLY_DATAFaxOfContact.TabIndex = 17;
            // 
            // Label15
            // 
            this.Label15.Location = new System.Drawing.Point(480, 208);
            this.Label15.Name = "Label15";
            this.Label15.AutoSize = true;
            this.Label15.TabIndex = 18;
            this.Label15.Text = "電子郵件";
            // 
            // TextBoxAPPLY_DATAEmail
            // 
            this.TextBoxAPPLY_DATAEmail.Location = new System.Drawing.Point(610, 205);
            this.TextBoxAPPLY_DATAEmail.Name = "TextBoxAPPLY_DATAEmail";
            this.TextBoxAPPLY_DATAEmail.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAPPLY_DATAEmail.TabIndex = 19;
            // 
            // GroupBox2
            // 
            this.GroupBox2.Controls.Add(this.Label16);
            this.GroupBox2.Controls.Add(this.TextBoxAgent_CompanyID);
            this.GroupBox2.Controls.Add(this.Label17);
            this.GroupBox2.Controls.Add(this.TextBoxAgent_NameChinese);
            this.GroupBox2.Controls.Add(this.Label18);
            this.GroupBox2.Controls.Add(this.TextBoxAgent_AddressChinese);
            this.GroupBox2.Controls.Add(this.Label19);
            this.GroupBox2.Controls.Add(this.TextBoxAgent_NameOfContact);
            this.GroupBox2.Controls.Add(this.Label20);
            this.GroupBox2.Controls.Add(this.TextBoxAgent_TelOfContact);
            this.GroupBox2.Controls.Add(this.Label21);
            this.GroupBox2.Controls.Add(this.TextBoxAgent_FaxOfContact);
            this.GroupBox2.Controls.Add(this.Label22);
            this.GroupBox2.Controls.Add(this.TextBoxAgent_Email);
            this.GroupBox2.Location = new System.Drawing.Point(15, 265);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(960, 185);
            this.GroupBox2.TabIndex = 1;
            this.GroupBox2.Text = "代理人資料";
            // 
            // Label16
            // 
            this.Label16.Location = new System.Drawing.Point(15, 28);
            this.Label16.Name = "Label16";
            this.Label16.AutoSize = true;
            this.Label16.TabIndex = 0;
            this.Label16.Text = "統一編號";
            // 
            // TextBoxAgent_CompanyID
            // 
            this.TextBoxAgent_CompanyID.Location = new System.Drawing.Point(175, 25);
            this.TextBoxAgent_CompanyID.Name = "TextBoxAgent_CompanyID";
            this.TextBoxAgent_CompanyID.Size = new System.Drawing.Size(150, 22);
            this.TextBoxAgent_CompanyID.TabIndex = 1;
            // 
            // Label17
            // 
            this.Label17.Location = new System.Drawing.Point(15, 58);
            this.Label17.Name = "Label17";
            this.Label17.AutoSize = true;
            this.Label17.TabIndex = 2;
            this.Label17.Text = "名稱";
            // 
            // TextBoxAgent_NameChinese
            // 
            this.TextBoxAgent_NameChinese.Location = new System.Drawing.Point(175, 55);
            this.TextBoxAgent_NameChinese.Name = "TextBoxAgent_NameChinese";
            this.TextBoxAgent_NameChinese.Size = new System.Drawing.Size(700, 22);
            this.TextBoxAgent_NameChinese.TabIndex = 3;
            // 
            // Label18
            // 
            this.Label18.Location = new System.Drawing.Point(15, 88);
            this.Label18.Name = "Label18";
            this.Label18.AutoSize = true;
            this.Label18.TabIndex = 4;
            this.Label18.Text = "地址";
            // 
            // TextBoxAgent_AddressChinese
            // 
            this.TextBoxAgent_AddressChinese.Location = new System.Drawing.Point(175, 85);
            this.TextBoxAgent_AddressChinese.Name = "TextBoxAgent_AddressChinese";
            this.TextBoxAgent_AddressChinese.Size = new System.Drawing.Size(700, 22);
            this.TextBoxAgent_AddressChinese.TabIndex = 5;
            // 
            // Label19
            // 
            this.Label19.Location = new System.Drawing.Point(15, 118);
            this.Label19.Name = "Label19";
            this.Label19.AutoSize = true;
            this.Label19.TabIndex = 6;
            this.Label19.Text = "聯絡人";
            // 
            // TextBoxAgent_NameOfContact
            // 
            this.TextBoxAgent_NameOfContact.Location = new System.Drawing.Point(175, 115);
            this.TextBoxAgent_NameOfContact.Name = "TextBoxAgent_NameOfContact";
            this.TextBoxAgent_NameOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAgent_NameOfContact.TabIndex = 7;
            // 
            // Label20
            // 
            this.Label20.Location = new System.Drawing.Point(480, 118);
            this.Label20.Name = "Label20";
            this.Label20.AutoSize = true;
            this.Label20.TabIndex = 8;
            this.Label20.Text = "電話";
            // 
            // TextBoxAgent_TelOfContact
            // 
            this.TextBoxAgent_TelOfContact.Location = new System.Drawing.Point(610, 115);
            this.TextBoxAgent_TelOfContact.Name = "TextBoxAgent_TelOfContact";
            this.TextBoxAgent_TelOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAgent_TelOfContact.TabIndex = 9;
            // 
            // Label21
            // 
            this.Label21.Location = new System.Drawing.Point(15, 148);
            this.Label21.Name = "Label21";
            this.Label21.AutoSize = true;
            this.Label21.TabIndex = 10;
            this.Label21.Text = "傳真";
            // 
            // TextBoxAgent_FaxOfContact
            // 
            this.TextBoxAgent_FaxOfContact.Location = new System.Drawing.Point(175, 145);
            this.TextBoxAgent_FaxOfContact.Name = "TextBoxAgent_FaxOfContact";
            this.TextBoxAgent_FaxOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAgent_FaxOfContact.TabIndex = 11;
            // 
            // Label22
            // 
            this.Label22.Location = new System.Drawing.Point(480, 148);
            this.Label22.Name = "Label22";
            this.Label22.AutoSize = true;
            this.Label22.TabIndex = 12;
            this.Label22.Text = "電子郵件";
            // 
            // TextBoxAgent_Email
            // 
            this.TextBoxAgent_Email.Location = new System.Drawing.Point(610, 145);
            this.TextBoxAgent_Email.Name = "TextBoxAgent_Email";
            this.TextBoxAgent_Email.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAgent_Email.TabIndex = 13;
            // 
            // TabPageAPPLY_DATA
            // 
            this.TabPageAPPLY_DATA.Controls.Add(this.APPLY_DATATabControl);
            this.TabPageAPPLY_DATA.Name = "TabPageAPPLY_DATA";
            this.TabPageAPPLY_DATA.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageAPPLY_DATA.UseVisualStyleBackColor = true;
            this.TabPageAPPLY_DATA.TabIndex = 2;
            this.TabPageAPPLY_DATA.Text = "申請資料";
            // 
            // APPLY_DATATabControl
            // 
            this.APPLY_DATATabControl.Controls.Add(this.TabPageFACTORY_DATA);
            this.APPLY_DATATabControl.Controls.Add(this.TabPagePRODUCT_DATA);
            this.APPLY_DATATabControl.Name = "APPLY_DATATabControl";
            this.APPLY_DATATabControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.APPLY_DATATabControl.SelectedIndex = 0;
            this.APPLY_DATATabControl.TabIndex = 0;
            this.APPLY_DATATabControl.SelectedIndexChanged += new System.EventHandler(this.APPLY_DATATabControl_SelectedIndexChanged);
            // 
            // TabPageFACTORY_DATA
            // 
            this.TabPageFACTORY_DATA.Controls.Add(this.Label23);
            this.TabPageFACTORY_DATA.Controls.Add(this.TextBoxFACTORY_DATA_FACTORY_U1);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label24);
            this.TabPageFACTORY_DATA.Controls.Add(this.TextBoxFACTORY_DATA_FACTORY_D1);
            this.TabPageFACTORY_DATA.Controls.Add(this.ComboBoxFACTORY_DATA_FACTORY_D1);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label25);
            this.TabPageFACTORY_DATA.Controls.Add(this.TextBoxFACTORY_DATA_FACTORY_N1);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label26);
            this.TabPageFACTORY_DATA.Controls.Add(this.TextBoxFACTORY_DATA_FACTORY_N1E);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label27);
            this.TabPageFACTORY_DATA.Controls.Add(this.TextBoxFACTORY_DATA_FACTORY_A1);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label31);
            this.TabPageFACTORY_DATA.Controls.Add(this.TextBoxFACTORY_DATA_FACTORY_A1E);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label92);
            this.TabPageFACTORY_DATA.Controls.Add(this.TextBoxFACTORY_DATA_FACTORY_M1);
            this.TabPageFACTORY_DATA.Controls.Add(this.ComboBoxFACTORY_DATA_FACTORY_M1);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label28);
            this.TabPageFACTORY_DATA.Controls.Add(this.TextBoxFACTORY_DATA_FACTORY_O1);
            this.TabPageFACTORY_DATA.Controls.Add(this.ComboBoxFACTORY_DATA_FACTORY_O1);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label90);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label97);
            this.TabPageFACTORY_DATA.Controls.Add(this.TextBoxFACTORY_DATA_FACTORY_S1);
            this.TabPageFACTORY_DATA.Controls.Add(this.ComboBoxFACTORY_DATA_FACTORY_S1);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label29);
            this.TabPageFACTORY_DATA.Controls.Add(this.TextBoxFACTORY_DATA_FACTORY_R1);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label91);
            this.TabPageFACTORY_DATA.Controls.Add(this.Label30);
            this.TabPageFACTORY_DATA.Controls.Add(this.MaskedTextBoxFACTORY_DATA_FACTORY_C1);
            this.TabPageFACTORY_DATA.Controls.Add(this.DateTimePickerFACTORY_DATA_FACTORY_C1);
            this.TabPageFACTORY_DATA.Controls.Add(this.LabelFACTORY_UNID);
            this.TabPageFACTORY_DATA.Controls.Add(this.ButtonFACTORY_DATAToTop);
            this.TabPageFACTORY_DATA.Controls.Add(this.ButtonFACTORY_DATAToPrevious);
            this.TabPageFACTORY_DATA.Controls.Add(this.ButtonFACTORY_DATAToNext);
            this.TabPageFACTORY_DATA.Controls.Add(this.ButtonFACTORY_DATAToBottom);
            this.TabPageFACTORY_DATA.Controls.Add(this.ButtonFACTORY_DATADoAdd);
            this.TabPageFACTORY_DATA.Controls.Add(this.ButtonFACTORY_DATADoUpdate);
            this.TabPageFACTORY_DATA.Controls.Add(this.ButtonFACTORY_DATADoDelete);
            this.TabPageFACTORY_DATA.Controls.Add(this.ButtonFACTORY_DATADoDeleteAll);
            this.TabPageFACTORY_DATA.Controls.Add(this.DataGridViewFACTORY_DATA);
            this.TabPageFACTORY_DATA.Name = "TabPageFACTORY_DATA";
            this.TabPageFACTORY_DATA.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageFACTORY_DATA.UseVisualStyleBackColor = true;
            this.TabPageFACTORY_DATA.TabIndex = 0;
            this.TabPageFACTORY_DATA.Text = "生產廠場";
            this.TabPageFACTORY_DATA.Click += new System.EventHandler(this.TabPageFACTORY_DATA_Click);
            // 
            // Label23
            // 
            this.Label23.Location = new System.Drawing.Point(10, 13);
            this.Label23.Name = "Label23";
            this.Label23.AutoSize = true;
            this.Label23.TabIndex = 0;
            this.Label23.Text = "統一編號";
            // 
            // TextBoxFACTORY_DATA_FACTORY_U1
            // 
            this.TextBoxFACTORY_DATA_FACTORY_U1.Location = new System.Drawing.Point(140, 10);
            this.TextBoxFACTORY_DATA_FACTORY_U1.Name = "TextBoxFACTORY_DATA_FACTORY_U1";
            this.TextBoxFACTORY_DATA_FACTORY_U1.Size = new System.Drawing.Size(150, 22);
            this.TextBoxFACTORY_DATA_FACTORY_U1.TabIndex = 1;
            // 
            // Label24
            // 
            this.Label24.Location = new System.Drawing.Point(480, 13);
            this.Label24.Name = "Label24";
            this.Label24.AutoSize = true;
            this.Label24.TabIndex = 2;
            this.Label24.Text = "國別";
            // 
            // TextBoxFACTORY_DATA_FACTORY_D1
            // 
            this.TextBoxFACTORY_DATA_FACTORY_D1.Location = new System.Drawing.Point(610, 10);
            this.TextBoxFACTORY_DATA_FACTORY_D1.Name = "TextBoxFACTORY_DATA_FACTORY_D1";
            this.TextBoxFACTORY_DATA_FACTORY_D1.Size = new System.Drawing.Size(50, 22);
            this.TextBoxFACTORY_DATA_FACTORY_D1.TabIndex = 3;
            this.TextBoxFACTORY_DATA_FACTORY_D1.TextChanged += new System.EventHandler(this.TextBoxFACTORY_DATA_FACTORY_D1_TextChanged);
            // 
            // ComboBoxFACTORY_DATA_FACTORY_D1
            // 
            this.ComboBoxFACTORY_DATA_FACTORY_D1.Location = new System.Drawing.Point(665, 10);
            this.ComboBoxFACTORY_DATA_FACTORY_D1.Name = "ComboBoxFACTORY_DATA_FACTORY_D1";
            this.ComboBoxFACTORY_DATA_FACTORY_D1.Size = new System.Drawing.Size(250, 20);
            this.ComboBoxFACTORY_DATA_FACTORY_D1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxFACTORY_DATA_FACTORY_D1.DisplayMember = "Code_Name";
            this.ComboBoxFACTORY_DATA_FACTORY_D1.ValueMember = "Code_Id";
            this.ComboBoxFACTORY_DATA_FACTORY_D1.FormattingEnabled = true;
            this.ComboBoxFACTORY_DATA_FACTORY_D1.TabIndex = 4;
            this.ComboBoxFACTORY_DATA_FACTORY_D1.SelectedIndexChanged += new System.EventHandler(this.ComboBoxFACTORY_DATA_FACTORY_D1_SelectedIndexChanged);
            // 
            // Label25
            // 
            this.Label25.Location = new System.Drawing.Point(10, 43);
            this.Label25.Name = "Label25";
            this.Label25.AutoSize = true;
            this.Label25.TabIndex = 5;
            this.Label25.Text = "廠場名稱(中)";
            // 
            // TextBoxFACTORY_DATA_FACTORY_N1
            // 
            this.TextBoxFACTORY_DATA_FACTORY_N1.Location = new System.Drawing.Point(140, 40);
            this.TextBoxFACTORY_DATA_FACTORY_N1.Name = "TextBoxFACTORY_DATA_FACTORY_N1";
            this.TextBoxFACTORY_DATA_FACTORY_N1.Size = new System.Drawing.Size(300, 22);
            this.TextBoxFACTORY_DATA_FACTORY_N1.TabIndex = 6;
            // 
            // Label26
            // 
            this.Label26.Location = new System.Drawing.Point(480, 43);
            this.Label26.Name = "Label26";
            this.Label26.AutoSize = true;
            this.Label26.TabIndex = 7;
            this.Label26.Text = "廠場名稱(英)";
            // 
            // TextBoxFACTORY_DATA_FACTORY_N1E
            // 
            this.TextBoxFACTORY_DATA_FACTORY_N1E.Location = new System.Drawing.Point(610, 40);
            this.TextBoxFACTORY_DATA_FACTORY_N1E.Name = "TextBoxFACTORY_DATA_FACTORY_N1E";
            this.TextBoxFACTORY_DATA_FACTORY_N1E.Size = new System.Drawing.Size(300, 22);
            this.TextBoxFACTORY_DATA_FACTORY_N1E.TabIndex = 8;
            // 
            // Label27
            // 
            this.Label27.Location = new System.Drawing.Point(10, 73);
            this.Label27.Name = "Label27";
            this.Label27.AutoSize = true;
            this.Label27.TabIndex = 9;
            this.Label27.Text = "廠址(中)";
            // 
            // TextBoxFACTORY_DATA_FACTORY_A1
            // 
            this.TextBoxFACTORY_DATA_FACTORY_A1.Location = new System.Drawing.Point(140, 70);
            this.TextBoxFACTORY_DATA_FACTORY_A1.Name = "TextBoxFACTORY_DATA_FACTORY_A1";
            this.TextBoxFACTORY_DATA_FACTORY_A1.Size = new System.Drawing.Size(300, 22);
            this.TextBoxFACTORY_DATA_FACTORY_A1.TabIndex = 10;
            // 
            // Label31
            // 
            this.Label31.Location = new System.Drawing.Point(480, 73);
            this.Label31.Name = "Label31";
            this.Label31.AutoSize = true;
            this.Label31.TabIndex = 11;
            this.Label31.Text = "廠址(英)";
            // 
            // TextBoxFACTORY_DATA_FACTORY_A1E
            // 
            this.TextBoxFACTORY_DATA_FACTORY_A1E.Location = new System.Drawing.Point(610, 70);
            this.TextBoxFACTORY_DATA_FACTORY_A1E.Name = "TextBoxFACTORY_DATA_FACTORY_A1E";
            this.TextBoxFACTORY_DATA_FACTORY_A1E.Size = new System.Drawing.Size(300, 22);
            this.TextBoxFACTORY_DATA_FACTORY_A1E.TabIndex = 12;
            // 
            // Label92
            // 
            this.Label92.Location = new System.Drawing.Point(10, 103);
            this.Label92.Name = "Label92";
            this.Label92.AutoSize = true;
            this.Label92.Visible = false;
            this.Label92.TabIndex = 13;
            this.Label92.Text = "申請模式";
            // 
            // TextBoxFACTORY_DATA_FACTORY_M1
            // 
            this.TextBoxFACTORY_DATA_FACTORY_M1.Location = new System.Drawing.Point(140, 100);
            this.TextBoxFACTORY_DATA_FACTORY_M1.Name = "TextBoxFACTORY_DATA_FACTORY_M1";
            this.TextBoxFACTORY_DATA_FACTORY_M1.Size = new System.Drawing.Size(50, 22);
            this.TextBoxFACTORY_DATA_FACTORY_M1.Visible = false;
            this.TextBoxFACTORY_DATA_FACTORY_M1.TabIndex = 14;
            this.TextBoxFACTORY_DATA_FACTORY_M1.TextChanged += new System.EventHandler(this.TextBoxFACTORY_DATA_FACTORY_M1_TextChanged);
            // 
            // ComboBoxFACTORY_DATA_FACTORY_M1
            // 
            this.ComboBoxFACTORY_DATA_FACTORY_M1.Location = new System.Drawing.Point(195, 100);
            this.ComboBoxFACTORY_DATA_FACTORY_M1.Name = "ComboBoxFACTORY_DATA_FACTORY_M1";
            this.ComboBoxFACTORY_DATA_FACTORY_M1.Size = new System.Drawing.Size(200, 20);
            this.ComboBoxFACTORY_DATA_FACTORY_M1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxFACTORY_DATA_FACTORY_M1.FormattingEnabled = true;
            this.ComboBoxFACTORY_DATA_FACTORY_M1.Visible = false;
            this.ComboBoxFACTORY_DATA_FACTORY_M1.TabIndex = 15;
            this.ComboBoxFACTORY_DATA_FACTORY_M1.SelectedIndexChanged += new System.EventHandler(this.ComboBoxFACTORY_DATA_FACTORY_M1_SelectedIndexChanged);
            // 
            // Label28
            // 
            this.Label28.Location = new System.Drawing.Point(10, 133);
            this.Label28.Name = "Label28";
            this.Label28.AutoSize = true;
            this.Label28.TabIndex = 16;
            this.Label28.Text = "品管證書機構";
            // 
            // TextBoxFACTORY_DATA_FACTORY_O1
            // 
            this.TextBoxFACTORY_DATA_FACTORY_O1.Location = new System.Drawing.Point(140, 130);
            this.TextBoxFACTORY_DATA_FACTORY_O1.Name = "TextBoxFACTORY_DATA_FACTORY_O1";
            this.TextBoxFACTORY_DATA_FACTORY_O1.Size = new System.Drawing.Size(80, 22);
            this.TextBoxFACTORY_DATA_FACTORY_O1.TabIndex = 17;
            this.TextBoxFACTORY_DATA_FACTORY_O1.TextChanged += new System.EventHandler(this.TextBoxFACTORY_DATA_FACTORY_O1_TextChanged);
            // 
            // ComboBoxFACTORY_DATA_FACTORY_O1
            // 
            this.ComboBoxFACTORY_DATA_FACTORY_O1.Location = new System.Drawing.Point(225, 130);
            this.ComboBoxFACTORY_DATA_FACTORY_O1.Name = "ComboBoxFACTORY_DATA_FACTORY_O1";
            this.ComboBoxFACTORY_DATA_FACTORY_O1.Size = new System.Drawing.Size(215, 20);
            this.ComboBoxFACTORY_DATA_FACTORY_O1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxFACTORY_DATA_FACTORY_O1.DisplayMember = "Code_Name";
            this.ComboBoxFACTORY_DATA_FACTORY_O1.ValueMember = "Code_Id";
            this.ComboBoxFACTORY_DATA_FACTORY_O1.FormattingEnabled = true;
            this.ComboBoxFACTORY_DATA_FACTORY_O1.TabIndex = 18;
            this.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedIndexChanged += new System.EventHandler(this.ComboBoxFACTORY_DATA_FACTORY_O1_SelectedIndexChanged);
            // 
            // Label90
            // 
            this.Label90.Location = new System.Drawing.Point(443, 133);
            this.Label90.Name = "Label90";
            this.Label90.AutoSize = true;
            this.Label90.ForeColor = System.Drawing.Color.Red;
            this.Label90.TabIndex = 19;
            this.Label90.Text = "＊";
            this.Label90.Click += new System.EventHandler(this.Label90_Click);
            // 
            // Label97
            // 
            this.Label97.Location = new System.Drawing.Point(480, 133);
            this.Label97.Name = "Label97";
            this.Label97.AutoSize = true;
            this.Label97.TabIndex = 20;
            this.Label97.Text = "品管機構國別";
            // 
            // TextBoxFACTORY_DATA_FACTORY_S1
            // 
            this.TextBoxFACTORY_DATA_FACTORY_S1.Location = new System.Drawing.Point(610, 130);
            this.TextBoxFACTORY_DATA_FACTORY_S1.Name = "TextBoxFACTORY_DATA_FACTORY_S1";
            this.TextBoxFACTORY_DATA_FACTORY_S1.Size = new System.Drawing.Size(50, 22);
            this.TextBoxFACTORY_DATA_FACTORY_S1.TabIndex = 21;
            this.TextBoxFACTORY_DATA_FACTORY_S1.TextChanged += new System.EventHandler(this.TextBoxFACTORY_DATA_FACTORY_S1_TextChanged);
            // 
            // ComboBoxFACTORY_DATA_FACTORY_S1
            // 
            this.ComboBoxFACTORY_DATA_FACTORY_S1.Location = new System.Drawing.Point(665, 130);
            this.ComboBoxFACTORY_DATA_FACTORY_S1.Name = "ComboBoxFACTORY_DATA_FACTORY_S1";
            this.ComboBoxFACTORY_DATA_FACTORY_S1.Size = new System.Drawing.Size(250, 20);
            this.ComboBoxFACTORY_DATA_FACTORY_S1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxFACTORY_DATA_FACTORY_S1.DisplayMember = "Code_Name";
            this.ComboBoxFACTORY_DATA_FACTORY_S1.ValueMember = "Code_Id";
            this.ComboBoxFACTORY_DATA_FACTORY_S1.FormattingEnabled = true;
            this.ComboBoxFACTORY_DATA_FACTORY_S1.TabIndex = 22;
            this.ComboBoxFACTORY_DATA_FACTORY_S1.SelectedIndexChanged += new System.EventHandler(this.ComboBoxFACTORY_DATA_FACTORY_S1_SelectedIndexChanged);
            // 
            // Label29
            // 
            this.Label29.Location = new System.Drawing.Point(10, 163);
            this.Label29.Name = "Label29";
            this.Label29.AutoSize = true;
            this.Label29.TabIndex = 23;
            this.Label29.Text = "品管證書編號";
            // 
            // TextBoxFACTORY_DATA_FACTORY_R1
            // 
            this.TextBoxFACTORY_DATA_FACTORY_R1.Location = new System.Drawing.Point(140, 160);
            this.TextBoxFACTORY_DATA_FACTORY_R1.Name = "TextBoxFACTORY_DATA_FACTORY_R1";
            this.TextBoxFACTORY_DATA_FACTORY_R1.Size = new System.Drawing.Size(300, 22);
            this.TextBoxFACTORY_DATA_FACTORY_R1.TabIndex = 24;
            // 
            // Label91
            // 
            this.Label91.Location = new System.Drawing.Point(443, 163);
            this.Label91.Name = "Label91";
            this.Label91.AutoSize = true;
            this.Label91.ForeColor = System.Drawing.Color.Red;
            this.Label91.TabIndex = 25;
            this.Label91.Text = "＊";
            // 
            // Label30
            // 
            this.Label30.Location = new System.Drawing.Point(480, 163);
            this.Label30.Name = "Label30";
            this.Label30.AutoSize = true;
            this.Label30.TabIndex = 26;
            this.Label30.Text = "有效期限";
            // 
            // MaskedTextBoxFACTORY_DATA_FACTORY_C1
            // 
            this.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Location = new System.Drawing.Point(610, 160);
            this.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Name = "MaskedTextBoxFACTORY_DATA_FACTORY_C1";
            this.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Size = new System.Drawing.Size(80, 22);
            this.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Mask = "0000000";
            this.MaskedTextBoxFACTORY_DATA_FACTORY_C1.TabIndex = 27;
            // 
            // DateTimePickerFACTORY_DATA_FACTORY_C1
            // 
            this.DateTimePickerFACTORY_DATA_FACTORY_C1.Location = new System.Drawing.Point(695, 160);
            this.DateTimePickerFACTORY_DATA_FACTORY_C1.Name = "DateTimePickerFACTORY_DATA_FACTORY_C1";
            this.DateTimePickerFACTORY_DATA_FACTORY_C1.Size = new System.Drawing.Size(200, 22);
            this.DateTimePickerFACTORY_DATA_FACTORY_C1.TabIndex = 28;
            this.DateTimePickerFACTORY_DATA_FACTORY_C1.ValueChanged += new System.EventHandler(this.DateTimePickerFACTORY_DATA_FACTORY_C1_ValueChanged);
            // 
            // LabelFACTORY_UNID
            // 
            this.LabelFACTORY_UNID.Location = new System.Drawing.Point(700, 200);
            this.LabelFACTORY_UNID.Name = "LabelFACTORY_UNID";
            this.LabelFACTORY_UNID.AutoSize = true;
            this.LabelFACTORY_UNID.Visible = false;
            this.LabelFACTORY_UNID.TabIndex = 29;
            this.LabelFACTORY_UNID.Text = "";
            // 
            // ButtonFACTORY_DATAToTop
            // 
            this.ButtonFACTORY_DATAToTop.Location = new System.Drawing.Point(10, 195);
            this.ButtonFACTORY_DATAToTop.Name = "ButtonFACTORY_DATAToTop";
            this.ButtonFACTORY_DATAToTop.Size = new System.Drawing.Size(78, 26);
            this.ButtonFACTORY_DATAToTop.UseVisualStyleBackColor = true;
            this.ButtonFACTORY_DATAToTop.TabIndex = 30;
            this.ButtonFACTORY_DATAToTop.Text = "第一筆";
            this.ButtonFACTORY_DATAToTop.Click += new System.EventHandler(this.ButtonFACTORY_DATAToTop_Click);
            // 
            // ButtonFACTORY_DATAToPrevious
            // 
            this.ButtonFACTORY_DATAToPrevious.Location = new System.Drawing.Point(92, 195);
            this.ButtonFACTORY_DATAToPrevious.Name = "ButtonFACTORY_DATAToPrevious";
            this.ButtonFACTORY_DATAToPrevious.Size = new System.Drawing.Size(78, 26);
            this.ButtonFACTORY_DATAToPrevious.UseVisualStyleBackColor = true;
            this.ButtonFACTORY_DATAToPrevious.TabIndex = 31;
            this.ButtonFACTORY_DATAToPrevious.Text = "上一筆";
            this.ButtonFACTORY_DATAToPrevious.Click += new System.EventHandler(this.ButtonFACTORY_DATAToPrevious_Click);
            // 
            // ButtonFACTORY_DATAToNext
            // 
            this.ButtonFACTORY_DATAToNext.Location = new System.Drawing.Point(174, 195);
            this.ButtonFACTORY_DATAToNext.Name = "ButtonFACTORY_DATAToNext";
            this.ButtonFACTORY_DATAToNext.Size = new System.Drawing.Size(78, 26);
            this.ButtonFACTORY_DATAToNext.UseVisualStyleBackColor = true;
            this.ButtonFACTORY_DATAToNext.TabIndex = 32;
            this.ButtonFACTORY_DATAToNext.Text = "下一筆";
            this.ButtonFACTORY_DATAToNext.Click += new System.EventHandler(this.ButtonFACTORY_DATAToNext_Click);
            // 
            // ButtonFACTORY_DATAToBottom
            // 
            this.ButtonFACTORY_DATAToBottom.Location = new System.Drawing.Point(256, 195);
            this.ButtonFACTORY_DATAToBottom.Name = "ButtonFACTORY_DATAToBottom";
            this.ButtonFACTORY_DATAToBottom.Size = new System.Drawing.Size(78, 26);
            this.ButtonFACTORY_DATAToBottom.UseVisualStyleBackColor = true;
            this.ButtonFACTORY_DATAToBottom.TabIndex = 33;
            this.ButtonFACTORY_DATAToBottom.Text = "最末筆";
            this.ButtonFACTORY_DATAToBottom.Click += new System.EventHandler(this.ButtonFACTORY_DATAToBottom_Click);
            // 
            // ButtonFACTORY_DATADoAdd
            // 
            this.ButtonFACTORY_DATADoAdd.Location = new System.Drawing.Point(338, 195);
            this.ButtonFACTORY_DATADoAdd.Name = "ButtonFACTORY_DATADoAdd";
            this.ButtonFACTORY_DATADoAdd.Size = new System.Drawing.Size(78, 26);
            this.ButtonFACTORY_DATADoAdd.UseVisualStyleBackColor = true;
            this.ButtonFACTORY_DATADoAdd.TabIndex = 34;
            this.ButtonFACTORY_DATADoAdd.Text = "新增";
            this.ButtonFACTORY_DATADoAdd.Click += new System.EventHandler(this.ButtonFACTORY_DATADoAdd_Click);
            // 
            // ButtonFACTORY_DATADoUpdate
            // 
            this.ButtonFACTORY_DATADoUpdate.Location = new System.Drawing.Point(420, 195);
            this.ButtonFACTORY_DATADoUpdate.Name = "ButtonFACTORY_DATADoUpdate";
            this.ButtonFACTORY_DATADoUpdate.Size = new System.Drawing.Size(78, 26);
            this.ButtonFACTORY_DATADoUpdate.UseVisualStyleBackColor = true;
            this.ButtonFACTORY_DATADoUpdate.TabIndex = 35;
            this.ButtonFACTORY_DATADoUpdate.Text = "修改";
            this.ButtonFACTORY_DATADoUpdate.Click += new System.EventHandler(this.ButtonFACTORY_DATADoUpdate_Click);
            // 
            // ButtonFACTORY_DATADoDelete
            // 
            this.ButtonFACTORY_DATADoDelete.Location = new System.Drawing.Point(502, 195);
            this.ButtonFACTORY_DATADoDelete.Name = "ButtonFACTORY_DATADoDelete";
            this.ButtonFACTORY_DATADoDelete.Size = new System.Drawing.Size(78, 26);
            this.ButtonFACTORY_DATADoDelete.UseVisualStyleBackColor = true;
            this.ButtonFACTORY_DATADoDelete.TabIndex = 36;
            this.ButtonFACTORY_DATADoDelete.Text = "刪除";
            this.ButtonFACTORY_DATADoDelete.Click += new System.EventHandler(this.ButtonFACTORY_DATADoDelete_Click);
            // 
            // ButtonFACTORY_DATADoDeleteAll
            // 
            this.ButtonFACTORY_DATADoDeleteAll.Location = new System.Drawing.Point(584, 195);
            this.ButtonFACTORY_DATADoDeleteAll.Name = "ButtonFACTORY_DATADoDeleteAll";
            this.ButtonFACTORY_DATADoDeleteAll.Size = new System.Drawing.Size(78, 26);
            this.ButtonFACTORY_DATADoDeleteAll.UseVisualStyleBackColor = true;
            this.ButtonFACTORY_DATADoDeleteAll.TabIndex = 37;
            this.ButtonFACTORY_DATADoDeleteAll.Text = "全部刪除";
            this.ButtonFACTORY_DATADoDeleteAll.Click += new System.EventHandler(this.ButtonFACTORY_DATADoDeleteAll_Click);
            // 
            // DataGridViewFACTORY_DATA
            // 
            this.DataGridViewFACTORY_DATA.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.FACTORY_UNID,
            this.FACTORY_N,
            this.FACTORY_A,
            this.FACTORY_O,
            this.FACTORY_R});
            this.DataGridViewFACTORY_DATA.Location = new System.Drawing.Point(10, 230);
            this.DataGridViewFACTORY_DATA.Name = "DataGridViewFACTORY_DATA";
            this.DataGridViewFACTORY_DATA.Size = new System.Drawing.Size(950, 350);
            this.DataGridViewFACTORY_DATA.AllowUserToAddRows = false;
            this.DataGridViewFACTORY_DATA.AllowUserToDeleteRows = false;
            this.DataGridViewFACTORY_DATA.AutoGenerateColumns = false;
            this.DataGridViewFACTORY_DATA.ReadOnly = true;
            this.DataGridViewFACTORY_DATA.MultiSelect = false;
            this.DataGridViewFACTORY_DATA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DataGridViewFACTORY_DATA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewFACTORY_DATA.TabIndex = 38;
            this.DataGridViewFACTORY_DATA.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.DataGridViewFACTORY_DATA_CellClick);
            this.DataGridViewFACTORY_DATA.RowHeaderMouseClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.DataGridViewFACTORY_DATA_RowHeaderMouseClick);
            // 
            // FACTORY_UNID
            // 
            this.FACTORY_UNID.Name = "FACTORY_UNID";
            this.FACTORY_UNID.DataPropertyName = "FACTORY_UNID";
            this.FACTORY_UNID.HeaderText = "";
            this.FACTORY_UNID.Visible = false;
            this.FACTORY_UNID.ReadOnly = true;
            // 
            // FACTORY_N
            // 
            this.FACTORY_N.Name = "FACTORY_N";
            this.FACTORY_N.DataPropertyName = "FACTORY_N";
            this.FACTORY_N.HeaderText = "廠場名稱";
            this.FACTORY_N.Width = 250;
            this.FACTORY_N.ReadOnly = true;
            // 
            // FACTORY_A
            // 
            this.FACTORY_A.Name = "FACTORY_A";
            this.FACTORY_A.DataPropertyName = "FACTORY_A";
            this.FACTORY_A.HeaderText = "廠址";
            this.FACTORY_A.Width = 350;
            this.FACTORY_A.ReadOnly = true;
            // 
            // FACTORY_O
            // 
            this.FACTORY_O.Name = "FACTORY_O";
            this.FACTORY_O.DataPropertyName = "FACTORY_O";
            this.FACTORY_O.HeaderText = "品管證書機構";
            this.FACTORY_O.Width = 150;
            this.FACTORY_O.ReadOnly = true;
            // 
            // FACTORY_R
            // 
            this.FACTORY_R.Name = "FACTORY_R";
            this.FACTORY_R.DataPropertyName = "FACTORY_R";
            this.FACTORY_R.HeaderText = "品管證書編號";
            this.FACTORY_R.Width = 150;
            this.FACTORY_R.ReadOnly = true;
            // 
            // TabPagePRODUCT_DATA
            // 
            this.TabPagePRODUCT_DATA.Controls.Add(this.Label32);
            this.TabPagePRODUCT_DATA.Controls.Add(this.TextBoxPRODUCT_DATACName);
            this.TabPagePRODUCT_DATA.Controls.Add(this.Label33);
            this.TabPagePRODUCT_DATA.Controls.Add(this.TextBoxPRODUCT_DATAEName);
            this.TabPagePRODUCT_DATA.Controls.Add(this.Label34);
            this.TabPagePRODUCT_DATA.Controls.Add(this.TextBoxPRODUCT_DATAType);
            this.TabPagePRODUCT_DATA.Controls.Add(this.Label35);
            this.TabPagePRODUCT_DATA.Controls.Add(this.TextBoxPre_Audit);
            this.TabPagePRODUCT_DATA.Controls.Add(this.PRODUCT_DATATabControl);
            this.TabPagePRODUCT_DATA.Name = "TabPagePRODUCT_DATA";
            this.TabPagePRODUCT_DATA.Padding = new System.Windows.Forms.Padding(3);
            this.TabPagePRODUCT_DATA.UseVisualStyleBackColor = true;
            this.TabPagePRODUCT_DATA.TabIndex = 1;
            this.TabPagePRODUCT_DATA.Text = "商品資料";
            // 
            // Label32
            // 
            this.Label32.Location = new System.Drawing.Point(10, 13);
            this.Label32.Name = "Label32";
            this.Label32.AutoSize = true;
            this.Label32.TabIndex = 0;
            this.Label32.Text = "中文名稱";
            // 
            // TextBoxPRODUCT_DATACName
            // 
            this.TextBoxPRODUCT_DATACName.Location = new System.Drawing.Point(100, 10);
            this.TextBoxPRODUCT_DATACName.Name = "TextBoxPRODUCT_DATACName";
            this.TextBoxPRODUCT_DATACName.Size = new System.Drawing.Size(300, 22);
            this.TextBoxPRODUCT_DATACName.TabIndex = 1;
            // 
            // Label33
            // 
            this.Label33.Location = new System.Drawing.Point(480, 13);
            this.Label33.Name = "Label33";
            this.Label33.AutoSize = true;
            this.Label33.TabIndex = 2;
            this.Label33.Text = "英文名稱";
            // 
            // TextBoxPRODUCT_DATAEName
            // 
            this.TextBoxPRODUCT_DATAEName.Location = new System.Drawing.Point(570, 10);
            this.TextBoxPRODUCT_DATAEName.Name = "TextBoxPRODUCT_DATAEName";
            this.TextBoxPRODUCT_DATAEName.Size = new System.Drawing.Size(300, 22);
            this.TextBoxPRODUCT_DATAEName.TabIndex = 3;
            // 
            // Label34
            // 
            this.Label34.Location = new System.Drawing.Point(10, 43);
            this.Label34.Name = "Label34";
            this.Label34.AutoSize = true;
            this.Label34.TabIndex = 4;
            this.Label34.Text = "主型式";
            // 
            // TextBoxPRODUCT_DATAType
            // 
            this.TextBoxPRODUCT_DATAType.Location = new System.Drawing.Point(100, 40);
            this.TextBoxPRODUCT_DATAType.Name = "TextBoxPRODUCT_DATAType";
            this.TextBoxPRODUCT_DATAType.Size = new System.Drawing.Size(300, 22);
            this.TextBoxPRODUCT_DATAType.TabIndex = 5;
            // 
            // Label35
            // 
            this.Label35.Location = new System.Drawing.Point(480, 43);
            this.Label35.Name = "Label35";
            this.Label35.AutoSize = true;
            this.Label35.TabIndex = 6;
            this.Label35.Text = "預審編號";
            // 
            // TextBoxPre_Audit
            // 
            this.TextBoxPre_Audit.Location = new System.Drawing.Point(570, 40);
            this.TextBoxPre_Audit.Name = "TextBoxPre_Audit";
            this.TextBoxPre_Audit.Size = new System.Drawing.Size(200, 22);
            this.TextBoxPre_Audit.TabIndex = 7;
            // 
            // PRODUCT_DATATabControl
            // 
            this.PRODUCT_DATATabControl.Controls.Add(this.TabPageCCC_CODE);
            this.PRODUCT_DATATabControl.Controls.Add(this.TabPagePROD_KIND);
            this.PRODUCT_DATATabControl.Controls.Add(this.TabPageSERIAL_DATA);
            this.PRODUCT_DATATabControl.Controls.Add(this.TabPageREPORT_DATA);
            this.PRODUCT_DATATabControl.Controls.Add(this.TabPageCERT_DATA);
            this.PRODUCT_DATATabControl.Location = new System.Drawing.Point(10, 72);
            this.PRODUCT_DATATabControl.Name = "PRODUCT_DATATabControl";
            this.PRODUCT_DATATabControl.Size = new System.Drawing.Size(955, 510);
            this.PRODUCT_DATATabControl.SelectedIndex = 0;
            this.PRODUCT_DATATabControl.TabIndex = 8;
            // 
            // TabPageCCC_CODE
            // 
            this.TabPageCCC_CODE.Controls.Add(this.Label36);
            this.TabPageCCC_CODE.Controls.Add(this.TextBoxCCC_Code);
            this.TabPageCCC_CODE.Controls.Add(this.LabelCCC_Code_UNID);
            this.TabPageCCC_CODE.Controls.Add(this.ButtonPRODUCT_DATA_CCC_CODEToTop);
            this.TabPageCCC_CODE.Controls.Add(this.ButtonPRODUCT_DATA_CCC_CODEToPrevious);
            this.TabPageCCC_CODE.Controls.Add(this.ButtonPRODUCT_DATA_CCC_CODEToNext);
            this.TabPageCCC_CODE.Controls.Add(this.ButtonPRODUCT_DATA_CCC_CODEToBottom);
            this.TabPageCCC_CODE.Controls.Add(this.ButtonPRODUCT_DATA_CCC_CODEDoAdd);
            this.TabPageCCC_CODE.Controls.Add(this.ButtonPRODUCT_DATA_CCC_CODEDoUpdate);
            this.TabPageCCC_CODE.Controls.Add(this.ButtonPRODUCT_DATA_CCC_CODEDoDelete);
            this.TabPageCCC_CODE.Controls.Add(this.ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll);
            this.TabPageCCC_CODE.Controls.Add(this.DataGridViewCCC_CODE);
            this.TabPageCCC_CODE.Name = "TabPageCCC_CODE";
            this.TabPageCCC_CODE.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageCCC_CODE.UseVisualStyleBackColor = true;
            this.TabPageCCC_CODE.TabIndex = 0;
            this.TabPageCCC_CODE.Text = "商品號列";
            // 
            // Label36
            // 
            this.Label36.Location = new System.Drawing.Point(10, 13);
            this.Label36.Name = "Label36";
            this.Label36.AutoSize = true;
            this.Label36.TabIndex = 0;
            this.Label36.Text = "商品號列";
            // 
            // TextBoxCCC_Code
            // 
            this.TextBoxCCC_Code.Location = new System.Drawing.Point(100, 10);
            this.TextBoxCCC_Code.Name = "TextBoxCCC_Code";
            this.TextBoxCCC_Code.Size = new System.Drawing.Size(200, 22);
            this.TextBoxCCC_Code.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals;
            this.TextBoxCCC_Code.TabIndex = 1;
            this.TextBoxCCC_Code.TextChanged += new System.EventHandler(this.TextBoxCCC_Code_TextChanged);
            // 
            // LabelCCC_Code_UNID
            // 
            this.LabelCCC_Code_UNID.Location = new System.Drawing.Point(400, 13);
            this.LabelCCC_Code_UNID.Name = "LabelCCC_Code_UNID";
            this.LabelCCC_Code_UNID.AutoSize = true;
            this.LabelCCC_Code_UNID.Visible = false;
            this.LabelCCC_Code_UNID.TabIndex = 2;
            this.LabelCCC_Code_UNID.Text = "";
            // 
            // ButtonPRODUCT_DATA_CCC_CODEToTop
            // 
            this.ButtonPRODUCT_DATA_CCC_CODEToTop.Location = new System.Drawing.Point(10, 42);
            this.ButtonPRODUCT_DATA_CCC_CODEToTop.Name = "ButtonPRODUCT_DATA_CCC_CODEToTop";
            this.ButtonPRODUCT_DATA_CCC_CODEToTop.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_CCC_CODEToTop.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_CCC_CODEToTop.TabIndex = 3;
            this.ButtonPRODUCT_DATA_CCC_CODEToTop.Text = "第一筆";
            this.ButtonPRODUCT_DATA_CCC_CODEToTop.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_CCC_CODEToTop_Click);
            // 
            // ButtonPRODUCT_DATA_CCC_CODEToPrevious
            // 
            this.ButtonPRODUCT_DATA_CCC_CODEToPrevious.Location = new System.Drawing.Point(92, 42);
            this.ButtonPRODUCT_DATA_CCC_CODEToPrevious.Name = "ButtonPRODUCT_DATA_CCC_CODEToPrevious";
            this.ButtonPRODUCT_DATA_CCC_CODEToPrevious.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_CCC_CODEToPrevious.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_CCC_CODEToPrevious.TabIndex = 4;
            this.ButtonPRODUCT_DATA_CCC_CODEToPrevious.Text = "上一筆";
            this.ButtonPRODUCT_DATA_CCC_CODEToPrevious.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_CCC_CODEToPrevious_Click);
            // 
            // ButtonPRODUCT_DATA_CCC_CODEToNext
            // 
            this.ButtonPRODUCT_DATA_CCC_CODEToNext.Location = new System.Drawing.Point(174, 42);
            this.ButtonPRODUCT_DATA_CCC_CODEToNext.Name = "ButtonPRODUCT_DATA_CCC_CODEToNext";
            this.ButtonPRODUCT_DATA_CCC_CODEToNext.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_CCC_CODEToNext.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_CCC_CODEToNext.TabIndex = 5;
            this.ButtonPRODUCT_DATA_CCC_CODEToNext.Text = "下一筆";
            this.ButtonPRODUCT_DATA_CCC_CODEToNext.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_CCC_CODEToNext_Click);
            // 
            // ButtonPRODUCT_DATA_CCC_CODEToBottom
            // 
            this.ButtonPRODUCT_DATA_CCC_CODEToBottom.Location = new System.Drawing.Point(256, 42);
            this.ButtonPRODUCT_DATA_CCC_CODEToBottom.Name = "ButtonPRODUCT_DATA_CCC_CODEToBottom";
            this.ButtonPRODUCT_DATA_CCC_CODEToBottom.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_CCC_CODEToBottom.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_CCC_CODEToBottom.TabIndex = 6;
            this.ButtonPRODUCT_DATA_CCC_CODEToBottom.Text = "最末筆";
            this.ButtonPRODUCT_DATA_CCC_CODEToBottom.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_CCC_CODEToBottom_Click);
            // 
            // ButtonPRODUCT_DATA_CCC_CODEDoAdd
            // 
            this.ButtonPRODUCT_DATA_CCC_CODEDoAdd.Location = new System.Drawing.Point(338, 42);
            this.ButtonPRODUCT_DATA_CCC_CODEDoAdd.Name = "ButtonPRODUCT_DATA_CCC_CODEDoAdd";
            this.ButtonPRODUCT_DATA_CCC_CODEDoAdd.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_CCC_CODEDoAdd.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_CCC_CODEDoAdd.TabIndex = 7;
            this.ButtonPRODUCT_DATA_CCC_CODEDoAdd.Text = "新增";
            this.ButtonPRODUCT_DATA_CCC_CODEDoAdd.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_CCC_CODEDoAdd_Click);
            // 
            // ButtonPRODUCT_DATA_CCC_CODEDoUpdate
            // 
            this.ButtonPRODUCT_DATA_CCC_CODEDoUpdate.Location = new System.Drawing.Point(420, 42);
            this.ButtonPRODUCT_DATA_CCC_CODEDoUpdate.Name = "ButtonPRODUCT_DATA_CCC_CODEDoUpdate";
            this.ButtonPRODUCT_DATA_CCC_CODEDoUpdate.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_CCC_CODEDoUpdate.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_CCC_CODEDoUpdate.TabIndex = 8;
            this.ButtonPRODUCT_DATA_CCC_CODEDoUpdate.Text = "修改";
            this.ButtonPRODUCT_DATA_CCC_CODEDoUpdate.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_CCC_CODEDoUpdate_Click);
            // 
            // ButtonPRODUCT_DATA_CCC_CODEDoDelete
            // 
            this.ButtonPRODUCT_DATA_CCC_CODEDoDelete.Location = new System.Drawing.Point(502, 42);
            this.ButtonPRODUCT_DATA_CCC_CODEDoDelete.Name = "ButtonPRODUCT_DATA_CCC_CODEDoDelete";
            this.ButtonPRODUCT_DATA_CCC_CODEDoDelete.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_CCC_CODEDoDelete.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_CCC_CODEDoDelete.TabIndex = 9;
            this.ButtonPRODUCT_DATA_CCC_CODEDoDelete.Text = "刪除";
            this.ButtonPRODUCT_DATA_CCC_CODEDoDelete.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_CCC_CODEDoDelete_Click);
            // 
            // ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll
            // 
            this.ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll.Location = new System.Drawing.Point(584, 42);
            this.ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll.Name = "ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll";
            this.ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll.TabIndex = 10;
            this.ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll.Text = "全部刪除";
            this.ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_CCC_CODEDoDeleteAll_Click);
            // 
            // DataGridViewCCC_CODE
            // 
            this.DataGridViewCCC_CODE.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.CCC_Code_UNID,
            this.CCC_Code});
            this.DataGridViewCCC_CODE.Location = new System.Drawing.Point(10, 75);
            this.DataGridViewCCC_CODE.Name = "DataGridViewCCC_CODE";
            this.DataGridViewCCC_CODE.Size = new System.Drawing.Size(925, 400);
            this.DataGridViewCCC_CODE.AllowUserToAddRows = false;
            this.DataGridViewCCC_CODE.AllowUserToDeleteRows = false;
            this.DataGridViewCCC_CODE.AutoGenerateColumns = false;
            this.DataGridViewCCC_CODE.ReadOnly = true;
            this.DataGridViewCCC_CODE.MultiSelect = false;
            this.DataGridViewCCC_CODE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DataGridViewCCC_CODE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewCCC_CODE.TabIndex = 11;
            this.DataGridViewCCC_CODE.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.DataGridViewCCC_CODE_CellClick);
            this.DataGridViewCCC_CODE.RowHeaderMouseClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.DataGridViewCCC_CODE_RowHeaderMouseClick);
            // 
            // CCC_Code_UNID
            // 
            this.CCC_Code_UNID.Name = "CCC_Code_UNID";
            this.CCC_Code_UNID.DataPropertyName = "CCC_Code_UNID";
            this.CCC_Code_UNID.HeaderText = "";
            this.CCC_Code_UNID.Visible = false;
            this.CCC_Code_UNID.ReadOnly = true;
            // 
            // CCC_Code
            // 
            this.CCC_Code.Name = "CCC_Code";
            this.CCC_Code.DataPropertyName = "CCC_Code";
            this.CCC_Code.HeaderText = "商品號列";
            this.CCC_Code.Width = 300;
            this.CCC_Code.ReadOnly = true;
            // 
            // TabPagePROD_KIND
            // 
            this.TabPagePROD_KIND.Controls.Add(this.Label37);
            this.TabPagePROD_KIND.Controls.Add(this.TextBoxPROD_Kind);
            this.TabPagePROD_KIND.Controls.Add(this.ComboBoxPROD_Kind);
            this.TabPagePROD_KIND.Controls.Add(this.Label38);
            this.TabPagePROD_KIND.Controls.Add(this.ComboBoxPROD_Kind2);
            this.TabPagePROD_KIND.Controls.Add(this.LabelPROD_UNID);
            this.TabPagePROD_KIND.Controls.Add(this.ButtonPRODUCT_DATA_PROD_KINDToTop);
            this.TabPagePROD_KIND.Controls.Add(this.ButtonPRODUCT_DATA_PROD_KINDToPrevious);
            this.TabPagePROD_KIND.Controls.Add(this.ButtonPRODUCT_DATA_PROD_KINDToNext);
            this.TabPagePROD_KIND.Controls.Add(this.ButtonPRODUCT_DATA_PROD_KINDToBottom);
            this.TabPagePROD_KIND.Controls.Add(this.ButtonPRODUCT_DATA_PROD_KINDDoAdd);
            this.TabPagePROD_KIND.Controls.Add(this.ButtonPRODUCT_DATA_PROD_KINDDoUpdate);
            this.TabPagePROD_KIND.Controls.Add(this.ButtonPRODUCT_DATA_PROD_KINDDoDelete);
            this.TabPagePROD_KIND.Controls.Add(this.ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll);
            this.TabPagePROD_KIND.Controls.Add(this.DataGridViewPROD_KIND);
            this.TabPagePROD_KIND.Name = "TabPagePROD_KIND";
            this.TabPagePROD_KIND.Padding = new System.Windows.Forms.Padding(3);
            this.TabPagePROD_KIND.UseVisualStyleBackColor = true;
            this.TabPagePROD_KIND.TabIndex = 1;
            this.TabPagePROD_KIND.Text = "產品類別";
            // 
            // Label37
            // 
            this.Label37.Location = new System.Drawing.Point(10, 13);
            this.Label37.Name = "Label37";
            this.Label37.AutoSize = true;
            this.Label37.TabIndex = 0;
            this.Label37.Text = "產品類別";
            // 
            // TextBoxPROD_Kind
            // 
            this.TextBoxPROD_Kind.Location = new System.Drawing.Point(100, 10);
            this.TextBoxPROD_Kind.Name = "TextBoxPROD_Kind";
            this.TextBoxPROD_Kind.Size = new System.Drawing.Size(60, 22);
            this.TextBoxPROD_Kind.TabIndex = 1;
            // 
            // ComboBoxPROD_Kind
            // 
            this.ComboBoxPROD_Kind.Location = new System.Drawing.Point(165, 10);
            this.ComboBoxPROD_Kind.Name = "ComboBoxPROD_Kind";
            this.ComboBoxPROD_Kind.Size = new System.Drawing.Size(250, 20);
            this.ComboBoxPROD_Kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxPROD_Kind.DisplayMember = "Code_Name";
            this.ComboBoxPROD_Kind.ValueMember = "Code_Id";
            this.ComboBoxPROD_Kind.FormattingEnabled = true;
            this.ComboBoxPROD_Kind.TabIndex = 2;
            // 
            // Label38
            // 
            this.Label38.Location = new System.Drawing.Point(430, 13);
            this.Label38.Name = "Label38";
            this.Label38.AutoSize = true;
            this.Label38.TabIndex = 3;
            this.Label38.Text = "產品細項";
            // 
            // ComboBoxPROD_Kind2
            // 
            this.ComboBoxPROD_Kind2.Location = new System.Drawing.Point(500, 10);
            this.ComboBoxPROD_Kind2.Name = "ComboBoxPROD_Kind2";
            this.ComboBoxPROD_Kind2.Size = new System.Drawing.Size(300, 20);
            this.ComboBoxPROD_Kind2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxPROD_Kind2.DisplayMember = "prod_Name";
            this.ComboBoxPROD_Kind2.ValueMember = "prod_Code_ID";
            this.ComboBoxPROD_Kind2.FormattingEnabled = true;
            this.ComboBoxPROD_Kind2.TabIndex = 4;
            // 
            // LabelPROD_UNID
            // 
            this.LabelPROD_UNID.Location = new System.Drawing.Point(820, 13);
            this.LabelPROD_UNID.Name = "LabelPROD_UNID";
            this.LabelPROD_UNID.AutoSize = true;
            this.LabelPROD_UNID.Visible = false;
            this.LabelPROD_UNID.TabIndex = 5;
            this.LabelPROD_UNID.Text = "";
            // 
            // ButtonPRODUCT_DATA_PROD_KINDToTop
            // 
            this.ButtonPRODUCT_DATA_PROD_KINDToTop.Location = new System.Drawing.Point(10, 42);
            this.ButtonPRODUCT_DATA_PROD_KINDToTop.Name = "ButtonPRODUCT_DATA_PROD_KINDToTop";
            this.ButtonPRODUCT_DATA_PROD_KINDToTop.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_PROD_KINDToTop.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_PROD_KINDToTop.TabIndex = 6;
            this.ButtonPRODUCT_DATA_PROD_KINDToTop.Text = "第一筆";
            this.ButtonPRODUCT_DATA_PROD_KINDToTop.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_PROD_KINDToTop_Click);
            // 
            // ButtonPRODUCT_DATA_PROD_KINDToPrevious
            // 
            this.ButtonPRODUCT_DATA_PROD_KINDToPrevious.Location = new System.Drawing.Point(92, 42);
            this.ButtonPRODUCT_DATA_PROD_KINDToPrevious.Name = "ButtonPRODUCT_DATA_PROD_KINDToPrevious";
            this.ButtonPRODUCT_DATA_PROD_KINDToPrevious.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_PROD_KINDToPrevious.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_PROD_KINDToPrevious.TabIndex = 7;
            this.ButtonPRODUCT_DATA_PROD_KINDToPrevious.Text = "上一筆";
            this.ButtonPRODUCT_DATA_PROD_KINDToPrevious.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_PROD_KINDToPrevious_Click);
            // 
            // ButtonPRODUCT_DATA_PROD_KINDToNext
            // 
            this.ButtonPRODUCT_DATA_PROD_KINDToNext.Location = new System.Drawing.Point(174, 42);
            this.ButtonPRODUCT_DATA_PROD_KINDToNext.Name = "ButtonPRODUCT_DATA_PROD_KINDToNext";
            this.ButtonPRODUCT_DATA_PROD_KINDToNext.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_PROD_KINDToNext.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_PROD_KINDToNext.TabIndex = 8;
            this.ButtonPRODUCT_DATA_PROD_KINDToNext.Text = "下一筆";
            this.ButtonPRODUCT_DATA_PROD_KINDToNext.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_PROD_KINDToNext_Click);
            // 
            // ButtonPRODUCT_DATA_PROD_KINDToBottom
            // 
            this.ButtonPRODUCT_DATA_PROD_KINDToBottom.Location = new System.Drawing.Point(256, 42);
            this.ButtonPRODUCT_DATA_PROD_KINDToBottom.Name = "ButtonPRODUCT_DATA_PROD_KINDToBottom";
            this.ButtonPRODUCT_DATA_PROD_KINDToBottom.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_PROD_KINDToBottom.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_PROD_KINDToBottom.TabIndex = 9;
            this.ButtonPRODUCT_DATA_PROD_KINDToBottom.Text = "最末筆";
            this.ButtonPRODUCT_DATA_PROD_KINDToBottom.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_PROD_KINDToBottom_Click);
            // 
            // ButtonPRODUCT_DATA_PROD_KINDDoAdd
            // 
            this.ButtonPRODUCT_DATA_PROD_KINDDoAdd.Location = new System.Drawing.Point(338, 42);
            this.ButtonPRODUCT_DATA_PROD_KINDDoAdd.Name = "ButtonPRODUCT_DATA_PROD_KINDDoAdd";
            this.ButtonPRODUCT_DATA_PROD_KINDDoAdd.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_PROD_KINDDoAdd.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_PROD_KINDDoAdd.TabIndex = 10;
            this.ButtonPRODUCT_DATA_PROD_KINDDoAdd.Text = "新增";
            this.ButtonPRODUCT_DATA_PROD_KINDDoAdd.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_PROD_KINDDoAdd_Click);
            // 
            // ButtonPRODUCT_DATA_PROD_KINDDoUpdate
            // 
            this.ButtonPRODUCT_DATA_PROD_KINDDoUpdate.Location = new System.Drawing.Point(420, 42);
            this.ButtonPRODUCT_DATA_PROD_KINDDoUpdate.Name = "ButtonPRODUCT_DATA_PROD_KINDDoUpdate";
            this.ButtonPRODUCT_DATA_PROD_KINDDoUpdate.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_PROD_KINDDoUpdate.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_PROD_KINDDoUpdate.TabIndex = 11;
            this.ButtonPRODUCT_DATA_PROD_KINDDoUpdate.Text = "修改";
            this.ButtonPRODUCT_DATA_PROD_KINDDoUpdate.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_PROD_KINDDoUpdate_Click);
            // 
            // ButtonPRODUCT_DATA_PROD_KINDDoDelete
            // 
            this.ButtonPRODUCT_DATA_PROD_KINDDoDelete.Location = new System.Drawing.Point(502, 42);
            this.ButtonPRODUCT_DATA_PROD_KINDDoDelete.Name = "ButtonPRODUCT_DATA_PROD_KINDDoDelete";
            this.ButtonPRODUCT_DATA_PROD_KINDDoDelete.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_PROD_KINDDoDelete.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_PROD_KINDDoDelete.TabIndex = 12;
            this.ButtonPRODUCT_DATA_PROD_KINDDoDelete.Text = "刪除";
            this.ButtonPRODUCT_DATA_PROD_KINDDoDelete.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_PROD_KINDDoDelete_Click);
            // 
            // ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll
            // 
            this.ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll.Location = new System.Drawing.Point(584, 42);
            this.ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll.Name = "ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll";
            this.ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll.Size = new System.Drawing.Size(78, 26);
            this.ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll.UseVisualStyleBackColor = true;
            this.ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll.TabIndex = 13;
            this.ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll.Text = "全部刪除";
            this.ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll.Click += new System.EventHandler(this.ButtonPRODUCT_DATA_PROD_KINDDoDeleteAll_Click);
            // 
            // DataGridViewPROD_KIND
            // 
            this.DataGridViewPROD_KIND.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.PROD_UNID,
            this.PROD_Kind});
            this.DataGridViewPROD_KIND.Location = new System.Drawing.Point(10, 75);
            this.DataGridViewPROD_KIND.Name = "DataGridViewPROD_KIND";
            this.DataGridViewPROD_KIND.Size = new System.Drawing.Size(925, 400);
            this.DataGridViewPROD_KIND.AllowUserToAddRows = false;
            this.DataGridViewPROD_KIND.AllowUserToDeleteRows = false;
            this.DataGridViewPROD_KIND.AutoGenerateColumns = false;
            this.DataGridViewPROD_KIND.ReadOnly = true;
            this.DataGridViewPROD_KIND.MultiSelect = false;
            this.DataGridViewPROD_KIND.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DataGridViewPROD_KIND.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewPROD_KIND.TabIndex = 14;
            this.DataGridViewPROD_KIND.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.DataGridViewPROD_KIND_CellClick);
            this.DataGridViewPROD_KIND.RowHeaderMouseClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.DataGridViewPROD_KIND_RowHeaderMouseClick);
            // 
            // PROD_UNID
            // 
            this.PROD_UNID.Name = "PROD_UNID";
            this.PROD_UNID.DataPropertyName = "PROD_UNID";
            this.PROD_UNID.HeaderText = "";
            this.PROD_UNID.Visible = false;
            this.PROD_UNID.ReadOnly = true;
            // 
            // PROD_Kind
            // 
            this.PROD_Kind.Name = "PROD_Kind";
            this.PROD_Kind.DataPropertyName = "PROD_Kind";
            this.PROD_Kind.HeaderText = "產品類別";
            this.PROD_Kind.Width = 300;
            this.PROD_Kind.ReadOnly = true;
            // 
            // TabPageSERIAL_DATA
            // 
            this.TabPageSERIAL_DATA.Controls.Add(this.Label39);
            this.TabPageSERIAL_DATA.Controls.Add(this.TextBoxSERIAL_S);
            this.TabPageSERIAL_DATA.Controls.Add(this.ButtonSERIAL_DATADoAdd);
            this.TabPageSERIAL_DATA.Controls.Add(this.ButtonSERIAL_DATADoDeleteAll);
            this.TabPageSERIAL_DATA.Controls.Add(this.Button1);
            this.TabPageSERIAL_DATA.Controls.Add(this.LinkLabel1);
            this.TabPageSERIAL_DATA.Controls.Add(this.DataGridViewSERIAL_DATA);
            this.TabPageSERIAL_DATA.Name = "TabPageSERIAL_DATA";
            this.TabPageSERIAL_DATA.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageSERIAL_DATA.UseVisualStyleBackColor = true;
            this.TabPageSERIAL_DATA.TabIndex = 2;
            this.TabPageSERIAL_DATA.Text = "系列型號";
            // 
            // Label39
            // 
            this.Label39.Location = new System.Drawing.Point(10, 13);
            this.Label39.Name = "Label39";
            this.Label39.AutoSize = true;
            this.Label39.TabIndex = 0;
            this.Label39.Text = "系列型號";
            // 
            // TextBoxSERIAL_S
            // 
            this.TextBoxSERIAL_S.Location = new System.Drawing.Point(100, 10);
            this.TextBoxSERIAL_S.Name = "TextBoxSERIAL_S";
            this.TextBoxSERIAL_S.Size = new System.Drawing.Size(300, 22);
            this.TextBoxSERIAL_S.TabIndex = 1;
            // 
            // ButtonSERIAL_DATADoAdd
            // 
            this.ButtonSERIAL_DATADoAdd.Location = new System.Drawing.Point(10, 42);
            this.ButtonSERIAL_DATADoAdd.Name = "ButtonSERIAL_DATADoAdd";
            this.ButtonSERIAL_DATADoAdd.Size = new System.Drawing.Size(78, 26);
            this.ButtonSERIAL_DATADoAdd.UseVisualStyleBackColor = true;
            this.ButtonSERIAL_DATADoAdd.TabIndex = 2;
            this.ButtonSERIAL_DATADoAdd.Text = "新增";
            this.ButtonSERIAL_DATADoAdd.Click += new System.EventHandler(this.ButtonSERIAL_DATADoAdd_Click);
            // 
            // ButtonSERIAL_DATADoDeleteAll
            // 
            this.ButtonSERIAL_DATADoDeleteAll.Location = new System.Drawing.Point(92, 42);
            this.ButtonSERIAL_DATADoDeleteAll.Name = "ButtonSERIAL_DATADoDeleteAll";
            this.ButtonSERIAL_DATADoDeleteAll.Size = new System.Drawing.Size(78, 26);
            this.ButtonSERIAL_DATADoDeleteAll.UseVisualStyleBackColor = true;
            this.ButtonSERIAL_DATADoDeleteAll.TabIndex = 3;
            this.ButtonSERIAL_DATADoDeleteAll.Text = "全部刪除";
            this.ButtonSERIAL_DATADoDeleteAll.Click += new System.EventHandler(this.ButtonSERIAL_DATADoDeleteAll_Click);
            // 
            // Button1
            // 
            this.Button1.Location = new System.Drawing.Point(200, 42);
            this.Button1.Name = "Button1";
            this.Button1.Size = new System.Drawing.Size(120, 26);
            this.Button1.UseVisualStyleBackColor = true;
            this.Button1.TabIndex = 4;
            this.Button1.Text = "由Excel匯入";
            this.Button1.Click += new System.EventHandler(this.Button1_Click);
            // 
            // LinkLabel1
            // 
            this.LinkLabel1.Location = new System.Drawing.Point(335, 48);
            this.LinkLabel1.Name = "LinkLabel1";
            this.LinkLabel1.AutoSize = true;
            this.LinkLabel1.TabStop = true;
            this.LinkLabel1.TabIndex = 5;
            this.LinkLabel1.Text = "匯入格式範例";
            this.LinkLabel1.LinkClicked += new System.Windows.Forms.LinkLabelLinkClickedEventHandler(this.LinkLabel1_LinkClicked);
            // 
            // DataGridViewSERIAL_DATA
            // 
            this.DataGridViewSERIAL_DATA.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.SERIAL_UNID,
            this.SERIAL_S});
            this.DataGridViewSERIAL_DATA.Location = new System.Drawing.Point(10, 75);
            this.DataGridViewSERIAL_DATA.Name = "DataGridViewSERIAL_DATA";
            this.DataGridViewSERIAL_DATA.Size = new System.Drawing.Size(925, 400);
            this.DataGridViewSERIAL_DATA.AllowUserToAddRows = false;
            this.DataGridViewSERIAL_DATA.AllowUserToDeleteRows = false;
            this.DataGridViewSERIAL_DATA.AutoGenerateColumns = false;
            this.DataGridViewSERIAL_DATA.ReadOnly = true;
            this.DataGridViewSERIAL_DATA.MultiSelect = false;
            this.DataGridViewSERIAL_DATA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DataGridViewSERIAL_DATA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewSERIAL_DATA.TabIndex = 6;
            // 
            // SERIAL_UNID
            // 
            this.SERIAL_UNID.Name = "SERIAL_UNID";
            this.SERIAL_UNID.DataPropertyName = "SERIAL_UNID";
            this.SERIAL_UNID.HeaderText = "";
            this.SERIAL_UNID.Visible = false;
            this.SERIAL_UNID.ReadOnly = true;
            // 
            // SERIAL_S
            // 
            this.SERIAL_S.Name = "SERIAL_S";
            this.SERIAL_S.DataPropertyName = "SERIAL_S";
            this.SERIAL_S.HeaderText = "系列型號";
            this.SERIAL_S.Width = 400;
            this.SERIAL_S.ReadOnly = true;
            // 
            // TabPageREPORT_DATA
            // 
            this.TabPageREPORT_DATA.Controls.Add(this.Label40);
            this.TabPageREPORT_DATA.Controls.Add(this.TextBoxREPORT_L);
            this.TabPageREPORT_DATA.Controls.Add(this.ComboBoxREPORT_L);
            this.TabPageREPORT_DATA.Controls.Add(this.Label41);
            this.TabPageREPORT_DATA.Controls.Add(this.TextBoxREPORT_R);
            this.TabPageREPORT_DATA.Controls.Add(this.ButtonREPORT_DATADoAdd);
            this.TabPageREPORT_DATA.Controls.Add(this.ButtonREPORT_DATADoDeleteAll);
            this.TabPageREPORT_DATA.Controls.Add(this.DataGridViewREPORT_DATA);
            this.TabPageREPORT_DATA.Name = "TabPageREPORT_DATA";
            this.TabPageREPORT_DATA.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageREPORT_DATA.UseVisualStyleBackColor = true;
            this.TabPageREPORT_DATA.TabIndex = 3;
            this.TabPageREPORT_DATA.Text = "型式試驗報告";
            // 
            // Label40
            // 
            this.Label40.Location = new System.Drawing.Point(10, 13);
            this.Label40.Name = "Label40";
            this.Label40.AutoSize = true;
            this.Label40.TabIndex = 0;
            this.Label40.Text = "試驗室";
            // 
            // TextBoxREPORT_L
            // 
            this.TextBoxREPORT_L.Location = new System.Drawing.Point(100, 10);
            this.TextBoxREPORT_L.Name = "TextBoxREPORT_L";
            this.TextBoxREPORT_L.Size = new System.Drawing.Size(80, 22);
            this.TextBoxREPORT_L.TabIndex = 1;
            // 
            // ComboBoxREPORT_L
            // 
            this.ComboBoxREPORT_L.Location = new System.Drawing.Point(185, 10);
            this.ComboBoxREPORT_L.Name = "ComboBoxREPORT_L";
            this.ComboBoxREPORT_L.Size = new System.Drawing.Size(250, 20);
            this.ComboBoxREPORT_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxREPORT_L.DisplayMember = "Code_Name";
            this.ComboBoxREPORT_L.ValueMember = "Code_Id";
            this.ComboBoxREPORT_L.FormattingEnabled = true;
            this.ComboBoxREPORT_L.TabIndex = 2;
            this.ComboBoxREPORT_L.SelectedIndexChanged += new System.EventHandler(this.ComboBoxREPORT_L_SelectedIndexChanged);
            // 
            // Label41
            // 
            this.Label41.Location = new System.Drawing.Point(480, 13);
            this.Label41.Name = "Label41";
            this.Label41.AutoSize = true;
            this.Label41.TabIndex = 3;
            this.Label41.Text = "報告號碼";
            // 
            // TextBoxREPORT_R
            // 
            this.TextBoxREPORT_R.Location = new System.Drawing.Point(570, 10);
            this.TextBoxREPORT_R.Name = "TextBoxREPORT_R";
            this.TextBoxREPORT_R.Size = new System.Drawing.Size(250, 22);
            this.TextBoxREPORT_R.TabIndex = 4;
            // 
            // ButtonREPORT_DATADoAdd
            // 
            this.ButtonREPORT_DATADoAdd.Location = new System.Drawing.Point(10, 42);
            this.ButtonREPORT_DATADoAdd.Name = "ButtonREPORT_DATADoAdd";
            this.ButtonREPORT_DATADoAdd.Size = new System.Drawing.Size(78, 26);
            this.ButtonREPORT_DATADoAdd.UseVisualStyleBackColor = true;
            this.ButtonREPORT_DATADoAdd.TabIndex = 5;
            this.ButtonREPORT_DATADoAdd.Text = "新增";
            this.ButtonREPORT_DATADoAdd.Click += new System.EventHandler(this.ButtonREPORT_DATADoAdd_Click);
            // 
            // ButtonREPORT_DATADoDeleteAll
            // 
            this.ButtonREPORT_DATADoDeleteAll.Location = new System.Drawing.Point(92, 42);
            this.ButtonREPORT_DATADoDeleteAll.Name = "ButtonREPORT_DATADoDeleteAll";
            this.ButtonREPORT_DATADoDeleteAll.Size = new System.Drawing.Size(78, 26);
            this.ButtonREPORT_DATADoDeleteAll.UseVisualStyleBackColor = true;
            this.ButtonREPORT_DATADoDeleteAll.TabIndex = 6;
            this.ButtonREPORT_DATADoDeleteAll.Text = "全部刪除";
            this.ButtonREPORT_DATADoDeleteAll.Click += new System.EventHandler(this.ButtonREPORT_DATADoDeleteAll_Click);
            // 
            // DataGridViewREPORT_DATA
            // 
            this.DataGridViewREPORT_DATA.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.REPORT_UNID,
            this.REPORT_L,
            this.REPORT_R});
            this.DataGridViewREPORT_DATA.Location = new System.Drawing.Point(10, 75);
            this.DataGridViewREPORT_DATA.Name = "DataGridViewREPORT_DATA";
            this.DataGridViewREPORT_DATA.Size = new System.Drawing.Size(925, 400);
            this.DataGridViewREPORT_DATA.AllowUserToAddRows = false;
            this.DataGridViewREPORT_DATA.AllowUserToDeleteRows = false;
            this.DataGridViewREPORT_DATA.AutoGenerateColumns = false;
            this.DataGridViewREPORT_DATA.ReadOnly = true;
            this.DataGridViewREPORT_DATA.MultiSelect = false;
            this.DataGridViewREPORT_DATA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DataGridViewREPORT_DATA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewREPORT_DATA.TabIndex = 7;
            // 
            // REPORT_UNID
            // 
            this.REPORT_UNID.Name = "REPORT_UNID";
            this.REPORT_UNID.DataPropertyName = "REPORT_UNID";
            this.REPORT_UNID.HeaderText = "";
            this.REPORT_UNID.Visible = false;
            this.REPORT_UNID.ReadOnly = true;
            // 
            // REPORT_L
            // 
            this.REPORT_L.Name = "REPORT_L";
            this.REPORT_L.DataPropertyName = "REPORT_L";
            this.REPORT_L.HeaderText = "試驗室";
            this.REPORT_L.Width = 150;
            this.REPORT_L.ReadOnly = true;
            // 
            // REPORT_R
            // 
            this.REPORT_R.Name = "REPORT_R";
            this.REPORT_R.DataPropertyName = "REPORT_R";
            this.REPORT_R.HeaderText = "報告號碼";
            this.REPORT_R.Width = 300;
            this.REPORT_R.ReadOnly = true;
            // 
            // TabPageCERT_DATA
            // 
            this.TabPageCERT_DATA.Controls.Add(this.Label42);
            this.TabPageCERT_DATA.Controls.Add(this.TextBoxCERT_T);
            this.TabPageCERT_DATA.Controls.Add(this.ComboBoxCERT_T);
            this.TabPageCERT_DATA.Controls.Add(this.Label43);
            this.TabPageCERT_DATA.Controls.Add(this.TextBoxCERT_N);
            this.TabPageCERT_DATA.Controls.Add(this.Label44);
            this.TabPageCERT_DATA.Controls.Add(this.MaskedTextBoxCERT_D);
            this.TabPageCERT_DATA.Controls.Add(this.DateTimePickerCERT_D);
            this.TabPageCERT_DATA.Controls.Add(this.Label45);
            this.TabPageCERT_DATA.Controls.Add(this.MaskedTextBoxCERT_E);
            this.TabPageCERT_DATA.Controls.Add(this.DateTimePickerCERT_E);
            this.TabPageCERT_DATA.Controls.Add(this.LabelCERT_UNID);
            this.TabPageCERT_DATA.Controls.Add(this.ButtonCERT_DATADoAdd);
            this.TabPageCERT_DATA.Controls.Add(this.ButtonCERT_DATADoUpdate);
            this.TabPageCERT_DATA.Controls.Add(this.ButtonCERT_DATADoDelete);
            this.TabPageCERT_DATA.Controls.Add(this.DataGridViewCERT_DATA);
            this.TabPageCERT_DATA.Name = "TabPageCERT_DATA";
            this.TabPageCERT_DATA.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageCERT_DATA.UseVisualStyleBackColor = true;
            this.TabPageCERT_DATA.TabIndex = 4;
            this.TabPageCERT_DATA.Text = "原驗證登錄證書";
            // 
            // Label42
            // 
            this.Label42.Location = new System.Drawing.Point(10, 13);
            this.Label42.Name = "Label42";
            this.Label42.AutoSize = true;
            this.Label42.TabIndex = 0;
            this.Label42.Text = "證書種類";
            // 
            // TextBoxCERT_T
            // 
            this.TextBoxCERT_T.Location = new System.Drawing.Point(100, 10);
            this.TextBoxCERT_T.Name = "TextBoxCERT_T";
            this.TextBoxCERT_T.Size = new System.Drawing.Size(60, 22);
            this.TextBoxCERT_T.TabIndex = 1;
            // 
            // ComboBoxCERT_T
            // 
            this.ComboBoxCERT_T.Location = new System.Drawing.Point(165, 10);
            this.ComboBoxCERT_T.Name = "ComboBoxCERT_T";
            this.ComboBoxCERT_T.Size = new System.Drawing.Size(250, 20);
            this.ComboBoxCERT_T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxCERT_T.DisplayMember = "Code_Name";
            this.ComboBoxCERT_T.ValueMember = "Code_Id";
            this.ComboBoxCERT_T.FormattingEnabled = true;
            this.ComboBoxCERT_T.TabIndex = 2;
            this.ComboBoxCERT_T.SelectedIndexChanged += new System.EventHandler(this.ComboBoxCERT_T_SelectedIndexChanged);
            // 
            // Label43
            // 
            this.Label43.Location = new System.Drawing.Point(480, 13);
            this.Label43.Name = "Label43";
            this.Label43.AutoSize = true;
            this.Label43.TabIndex = 3;
            this.Label43.Text = "證書號碼";
            // 
            // TextBoxCERT_N
            // 
            this.TextBoxCERT_N.Location = new System.Drawing.Point(570, 10);
            this.TextBoxCERT_N.Name = "TextBoxCERT_N";
            this.TextBoxCERT_N.Size = new System.Drawing.Size(250, 22);
            this.TextBoxCERT_N.TabIndex = 4;
            // 
            // Label44
            // 
            this.Label44.Location = new System.Drawing.Point(10, 43);
            this.Label44.Name = "Label44";
            this.Label44.AutoSize = true;
            this.Label44.TabIndex = 5;
            this.Label44.Text = "發證日期";
            // 
            // MaskedTextBoxCERT_D
            // 
            this.MaskedTextBoxCERT_D.Location = new System.Drawing.Point(100, 40);
            this.MaskedTextBoxCERT_D.Name = "MaskedTextBoxCERT_D";
            this.MaskedTextBoxCERT_D.Size = new System.Drawing.Size(80, 22);
            this.MaskedTextBoxCERT_D.Mask = "0000000";
            this.MaskedTextBoxCERT_D.TabIndex = 6;
            this.MaskedTextBoxCERT_D.TextChanged += new System.EventHandler(this.MaskedTextBoxCERT_D_TextChanged);
            // 
            // DateTimePickerCERT_D
            // 
            this.DateTimePickerCERT_D.Location = new System.Drawing.Point(185, 40);
            this.DateTimePickerCERT_D.Name = "DateTimePickerCERT_D";
            this.DateTimePickerCERT_D.Size = new System.Drawing.Size(200, 22);
            this.DateTimePickerCERT_D.TabIndex = 7;
            this.DateTimePickerCERT_D.ValueChanged += new System.EventHandler(this.DateTimePickerCERT_D_ValueChanged);
            // 
            // Label45
            // 
            this.Label45.Location = new System.Drawing.Point(480, 43);
            this.Label45.Name = "Label45";
            this.Label45.AutoSize = true;
            this.Label45.TabIndex = 8;
            this.Label45.Text = "有效期限";
            // 
            // MaskedTextBoxCERT_E
            // 
            this.MaskedTextBoxCERT_E.Location = new System.Drawing.Point(570, 40);
            this.MaskedTextBoxCERT_E.Name = "MaskedTextBoxCERT_E";
            this.MaskedTextBoxCERT_E.Size = new System.Drawing.Size(80, 22);
            this.MaskedTextBoxCERT_E.Mask = "0000000";
            this.MaskedTextBoxCERT_E.TabIndex = 9;
            // 
            // DateTimePickerCERT_E
            // 
            this.DateTimePickerCERT_E.Location = new System.Drawing.Point(655, 40);
            this.DateTimePickerCERT_E.Name = "DateTimePickerCERT_E";
            this.DateTimePickerCERT_E.Size = new System.Drawing.Size(200, 22);
            this.DateTimePickerCERT_E.TabIndex = 10;
            this.DateTimePickerCERT_E.ValueChanged += new System.EventHandler(this.DateTimePickerCERT_E_ValueChanged);
            // 
            // LabelCERT_UNID
            // 
            this.LabelCERT_UNID.Location = new System.Drawing.Point(820, 43);
            this.LabelCERT_UNID.Name = "LabelCERT_UNID";
            this.LabelCERT_UNID.AutoSize = true;
            this.LabelCERT_UNID.Visible = false;
            this.LabelCERT_UNID.TabIndex = 11;
            this.LabelCERT_UNID.Text = "";
            // 
            // ButtonCERT_DATADoAdd
            // 
            this.ButtonCERT_DATADoAdd.Location = new System.Drawing.Point(10, 72);
            this.ButtonCERT_DATADoAdd.Name = "ButtonCERT_DATADoAdd";
            this.ButtonCERT_DATADoAdd.Size = new System.Drawing.Size(78, 26);
            this.ButtonCERT_DATADoAdd.UseVisualStyleBackColor = true;
            this.ButtonCERT_DATADoAdd.TabIndex = 12;
            this.ButtonCERT_DATADoAdd.Text = "新增";
            this.ButtonCERT_DATADoAdd.Click += new System.EventHandler(this.ButtonCERT_DATADoAdd_Click);
            // 
            // ButtonCERT_DATADoUpdate
            // 
            this.ButtonCERT_DATADoUpdate.Location = new System.Drawing.Point(92, 72);
            this.ButtonCERT_DATADoUpdate.Name = "ButtonCERT_DATADoUpdate";
            this.ButtonCERT_DATADoUpdate.Size = new System.Drawing.Size(78, 26);
            this.ButtonCERT_DATADoUpdate.UseVisualStyleBackColor = true;
            this.ButtonCERT_DATADoUpdate.TabIndex = 13;
            this.ButtonCERT_DATADoUpdate.Text = "修改";
            this.ButtonCERT_DATADoUpdate.Click += new System.EventHandler(this.ButtonCERT_DATADoUpdate_Click);
            // 
            // ButtonCERT_DATADoDelete
            // 
            this.ButtonCERT_DATADoDelete.Location = new System.Drawing.Point(174, 72);
            this.ButtonCERT_DATADoDelete.Name = "ButtonCERT_DATADoDelete";
            this.ButtonCERT_DATADoDelete.Size = new System.Drawing.Size(78, 26);
            this.ButtonCERT_DATADoDelete.UseVisualStyleBackColor = true;
            this.ButtonCERT_DATADoDelete.TabIndex = 14;
            this.ButtonCERT_DATADoDelete.Text = "刪除";
            this.ButtonCERT_DATADoDelete.Click += new System.EventHandler(this.ButtonCERT_DATADoDelete_Click);
            // 
            // DataGridViewCERT_DATA
            // 
            this.DataGridViewCERT_DATA.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.CERT_UNID,
            this.CERT_T,
            this.CERT_N,
            this.CERT_D,
            this.CERT_E,
            this.CERT_D_DateTime,
            this.CERT_E_DateTime});
            this.DataGridViewCERT_DATA.Location = new System.Drawing.Point(10, 105);
            this.DataGridViewCERT_DATA.Name = "DataGridViewCERT_DATA";
            this.DataGridViewCERT_DATA.Size = new System.Drawing.Size(925, 370);
            this.DataGridViewCERT_DATA.AllowUserToAddRows = false;
            this.DataGridViewCERT_DATA.AllowUserToDeleteRows = false;
            this.DataGridViewCERT_DATA.AutoGenerateColumns = false;
            this.DataGridViewCERT_DATA.ReadOnly = true;
            this.DataGridViewCERT_DATA.MultiSelect = false;
            this.DataGridViewCERT_DATA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DataGridViewCERT_DATA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewCERT_DATA.TabIndex = 15;
            this.DataGridViewCERT_DATA.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.DataGridViewCERT_DATA_CellClick);
            this.DataGridViewCERT_DATA.RowHeaderMouseClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.DataGridViewCERT_DATA_RowHeaderMouseClick);
            // 
            // CERT_UNID
            // 
            this.CERT_UNID.Name = "CERT_UNID";
            this.CERT_UNID.DataPropertyName = "CERT_UNID";
            this.CERT_UNID.HeaderText = "";
            this.CERT_UNID.Visible = false;
            this.CERT_UNID.ReadOnly = true;
            // 
            // CERT_T
            // 
            this.CERT_T.Name = "CERT_T";
            this.CERT_T.DataPropertyName = "CERT_T";
            this.CERT_T.HeaderText = "證書種類";
            this.CERT_T.Width = 120;
            this.CERT_T.ReadOnly = true;
            // 
            // CERT_N
            // 
            this.CERT_N.Name = "CERT_N";
            this.CERT_N.DataPropertyName = "CERT_N";
            this.CERT_N.HeaderText = "證書號碼";
            this.CERT_N.Width = 250;
            this.CERT_N.ReadOnly = true;
            // 
            // CERT_D
            // 
            this.CERT_D.Name = "CERT_D";
            this.CERT_D.DataPropertyName = "CERT_D";
            this.CERT_D.HeaderText = "發證日期";
            this.CERT_D.Width = 100;
            this.CERT_D.ReadOnly = true;
            // 
            // CERT_E
            // 
            this.CERT_E.Name = "CERT_E";
            this.CERT_E.DataPropertyName = "CERT_E";
            this.CERT_E.HeaderText = "有效期限";
            this.CERT_E.Width = 100;
            this.CERT_E.ReadOnly = true;
            // 
            // CERT_D_DateTime
            // 
            this.CERT_D_DateTime.Name = "CERT_D_DateTime";
            this.CERT_D_DateTime.DataPropertyName = "CERT_D_DateTime";
            this.CERT_D_DateTime.HeaderText = "";
            this.CERT_D_DateTime.Visible = false;
            this.CERT_D_DateTime.ReadOnly = true;
            // 
            // CERT_E_DateTime
            // 
            this.CERT_E_DateTime.Name = "CERT_E_DateTime";
            this.CERT_E_DateTime.DataPropertyName = "CERT_E_DateTime";
            this.CERT_E_DateTime.HeaderText = "";
            this.CERT_E_DateTime.Visible = false;
            this.CERT_E_DateTime.ReadOnly = true;
            // 
            // TabPagePOSTPONE_CASE
            // 
            this.TabPagePOSTPONE_CASE.Controls.Add(this.Label46);
            this.TabPagePOSTPONE_CASE.Controls.Add(this.TextBoxPostponeRsp);
            this.TabPagePOSTPONE_CASE.Name = "TabPagePOSTPONE_CASE";
            this.TabPagePOSTPONE_CASE.Padding = new System.Windows.Forms.Padding(3);
            this.TabPagePOSTPONE_CASE.UseVisualStyleBackColor = true;
            this.TabPagePOSTPONE_CASE.TabIndex = 3;
            this.TabPagePOSTPONE_CASE.Text = "延展";
            // 
            // Label46
            // 
            this.Label46.Location = new System.Drawing.Point(15, 18);
            this.Label46.Name = "Label46";
            this.Label46.AutoSize = true;
            this.Label46.TabIndex = 0;
            this.Label46.Text = "延展原因";
            // 
            // TextBoxPostponeRsp
            // 
            this.TextBoxPostponeRsp.Location = new System.Drawing.Point(145, 15);
            this.TextBoxPostponeRsp.Name = "TextBoxPostponeRsp";
            this.TextBoxPostponeRsp.Size = new System.Drawing.Size(800, 200);
            this.TextBoxPostponeRsp.Multiline = true;
            this.TextBoxPostponeRsp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.TextBoxPostponeRsp.TabIndex = 1;
            // 
            // TabPageDESIGED_DATA
            // 
            this.TabPageDESIGED_DATA.Controls.Add(this.Label47);
            this.TabPageDESIGED_DATA.Controls.Add(this.TextBoxDESIGED_DATACompanyUID);
            this.TabPageDESIGED_DATA.Controls.Add(this.Label48);
            this.TabPageDESIGED_DATA.Controls.Add(this.TextBoxDESIGED_DATANameChinese);
            this.TabPageDESIGED_DATA.Controls.Add(this.Label49);
            this.TabPageDESIGED_DATA.Controls.Add(this.TextBoxDESIGED_DATAAddressChinese);
            this.TabPageDESIGED_DATA.Controls.Add(this.Label50);
            this.TabPageDESIGED_DATA.Controls.Add(this.TextBoxDESIGED_DATANameOfManager);
            this.TabPageDESIGED_DATA.Controls.Add(this.Label51);
            this.TabPageDESIGED_DATA.Controls.Add(this.TextBoxDESIGED_DATANameOfContact);
            this.TabPageDESIGED_DATA.Controls.Add(this.Label52);
            this.TabPageDESIGED_DATA.Controls.Add(this.TextBoxDESIGED_DATATelOfContact);
            this.TabPageDESIGED_DATA.Controls.Add(this.Label53);
            this.TabPageDESIGED_DATA.Controls.Add(this.TextBoxDESIGED_DATAFaxOfContact);
            this.TabPageDESIGED_DATA.Controls.Add(this.Label54);
            this.TabPageDESIGED_DATA.Controls.Add(this.TextBoxDESIGED_DATAEmail);
            this.TabPageDESIGED_DATA.Controls.Add(this.Label55);
            this.TabPageDESIGED_DATA.Controls.Add(this.TextBoxDESIGED_DATAProductName);
            this.TabPageDESIGED_DATA.Controls.Add(this.Label56);
            this.TabPageDESIGED_DATA.Controls.Add(this.MaskedTextBoxDESIGED_DATACertDate);
            this.TabPageDESIGED_DATA.Controls.Add(this.DateTimePickerDESIGED_DATACertDate);
            this.TabPageDESIGED_DATA.Name = "TabPageDESIGED_DATA";
            this.TabPageDESIGED_DATA.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageDESIGED_DATA.UseVisualStyleBackColor = true;
            this.TabPageDESIGED_DATA.TabIndex = 4;
            this.TabPageDESIGED_DATA.Text = "授權";
            // 
            // Label47
            // 
            this.Label47.Location = new System.Drawing.Point(15, 18);
            this.Label47.Name = "Label47";
            this.Label47.AutoSize = true;
            this.Label47.TabIndex = 0;
            this.Label47.Text = "統一編號或身分證字號";
            // 
            // TextBoxDESIGED_DATACompanyUID
            // 
            this.TextBoxDESIGED_DATACompanyUID.Location = new System.Drawing.Point(175, 15);
            this.TextBoxDESIGED_DATACompanyUID.Name = "TextBoxDESIGED_DATACompanyUID";
            this.TextBoxDESIGED_DATACompanyUID.Size = new System.Drawing.Size(200, 22);
            this.TextBoxDESIGED_DATACompanyUID.TabIndex = 1;
            // 
            // Label48
            // 
            this.Label48.Location = new System.Drawing.Point(15, 48);
            this.Label48.Name = "Label48";
            this.Label48.AutoSize = true;
            this.Label48.TabIndex = 2;
            this.Label48.Text = "名稱";
            // 
            // TextBoxDESIGED_DATANameChinese
            // 
            this.TextBoxDESIGED_DATANameChinese.Location = new System.Drawing.Point(175, 45);
            this.TextBoxDESIGED_DATANameChinese.Name = "TextBoxDESIGED_DATANameChinese";
            this.TextBoxDESIGED_DATANameChinese.Size = new System.Drawing.Size(700, 22);
            this.TextBoxDESIGED_DATANameChinese.TabIndex = 3;
            // 
            // Label49
            // 
            this.Label49.Location = new System.Drawing.Point(15, 78);
            this.Label49.Name = "Label49";
            this.Label49.AutoSize = true;
            this.Label49.TabIndex = 4;
            this.Label49.Text = "地址";
            // 
            // TextBoxDESIGED_DATAAddressChinese
            // 
            this.TextBoxDESIGED_DATAAddressChinese.Location = new System.Drawing.Point(175, 75);
            this.TextBoxDESIGED_DATAAddressChinese.Name = "TextBoxDESIGED_DATAAddressChinese";
            this.TextBoxDESIGED_DATAAddressChinese.Size = new System.Drawing.Size(700, 22);
            this.TextBoxDESIGED_DATAAddressChinese.TabIndex = 5;
            // 
            // Label50
            // 
            this.Label50.Location = new System.Drawing.Point(15, 108);
            this.Label50.Name = "Label50";
            this.Label50.AutoSize = true;
            this.Label50.TabIndex = 6;
            this.Label50.Text = "負責人";
            // 
            // TextBoxDESIGED_DATANameOfManager
            // 
            this.TextBoxDESIGED_DATANameOfManager.Location = new System.Drawing.Point(175, 105);
            this.TextBoxDESIGED_DATANameOfManager.Name = "TextBoxDESIGED_DATANameOfManager";
            this.TextBoxDESIGED_DATANameOfManager.Size = new System.Drawing.Size(250, 22);
            this.TextBoxDESIGED_DATANameOfManager.TabIndex = 7;
            // 
            // Label51
            // 
            this.Label51.Location = new System.Drawing.Point(500, 108);
            this.Label51.Name = "Label51";
            this.Label51.AutoSize = true;
            this.Label51.TabIndex = 8;
            this.Label51.Text = "聯絡人";
            // 
            // TextBoxDESIGED_DATANameOfContact
            // 
            this.TextBoxDESIGED_DATANameOfContact.Location = new System.Drawing.Point(620, 105);
            this.TextBoxDESIGED_DATANameOfContact.Name = "TextBoxDESIGED_DATANameOfContact";
            this.TextBoxDESIGED_DATANameOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxDESIGED_DATANameOfContact.TabIndex = 9;
            // 
            // Label52
            // 
            this.Label52.Location = new System.Drawing.Point(15, 138);
            this.Label52.Name = "Label52";
            this.Label52.AutoSize = true;
            this.Label52.TabIndex = 10;
            this.Label52.Text = "電話";
            // 
            // TextBoxDESIGED_DATATelOfContact
            // 
            this.TextBoxDESIGED_DATATelOfContact.Location = new System.Drawing.Point(175, 135);
            this.TextBoxDESIGED_DATATelOfContact.Name = "TextBoxDESIGED_DATATelOfContact";
            this.TextBoxDESIGED_DATATelOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxDESIGED_DATATelOfContact.TabIndex = 11;
            // 
            // Label53
            // 
            this.Label53.Location = new System.Drawing.Point(500, 138);
            this.Label53.Name = "Label53";
            this.Label53.AutoSize = true;
            this.Label53.TabIndex = 12;
            this.Label53.Text = "傳真";
            // 
            // TextBoxDESIGED_DATAFaxOfContact
            // 
            this.TextBoxDESIGED_DATAFaxOfContact.Location = new System.Drawing.Point(620, 135);
            this.TextBoxDESIGED_DATAFaxOfContact.Name = "TextBoxDESIGED_DATAFaxOfContact";
            this.TextBoxDESIGED_DATAFaxOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxDESIGED_DATAFaxOfContact.TabIndex = 13;
            // 
            // Label54
            // 
            this.Label54.Location = new System.Drawing.Point(15, 168);
            this.Label54.Name = "Label54";
            this.Label54.AutoSize = true;
            this.Label54.TabIndex = 14;
            this.Label54.Text = "電子郵件";
            // 
            // TextBoxDESIGED_DATAEmail
            // 
            this.TextBoxDESIGED_DATAEmail.Location = new System.Drawing.Point(175, 165);
            this.TextBoxDESIGED_DATAEmail.Name = "TextBoxDESIGED_DATAEmail";
            this.TextBoxDESIGED_DATAEmail.Size = new System.Drawing.Size(250, 22);
            this.TextBoxDESIGED_DATAEmail.TabIndex = 15;
            // 
            // Label55
            // 
            this.Label55.Location = new System.Drawing.Point(500, 168);
            this.Label55.Name = "Label55";
            this.Label55.AutoSize = true;
            this.Label55.TabIndex = 16;
            this.Label55.Text = "產品名稱";
            // 
            // TextBoxDESIGED_DATAProductName
            // 
            this.TextBoxDESIGED_DATAProductName.Location = new System.Drawing.Point(620, 165);
            this.TextBoxDESIGED_DATAProductName.Name = "TextBoxDESIGED_DATAProductName";
            this.TextBoxDESIGED_DATAProductName.Size = new System.Drawing.Size(250, 22);
            this.TextBoxDESIGED_DATAProductName.TabIndex = 17;
            // 
            // Label56
            // 
            this.Label56.Location = new System.Drawing.Point(15, 198);
            this.Label56.Name = "Label56";
            this.Label56.AutoSize = true;
            this.Label56.TabIndex = 18;
            this.Label56.Text = "許可字號核發日期";
            // 
            // MaskedTextBoxDESIGED_DATACertDate
            // 
            this.MaskedTextBoxDESIGED_DATACertDate.Location = new System.Drawing.Point(175, 195);
            this.MaskedTextBoxDESIGED_DATACertDate.Name = "MaskedTextBoxDESIGED_DATACertDate";
            this.MaskedTextBoxDESIGED_DATACertDate.Size = new System.Drawing.Size(80, 22);
            this.MaskedTextBoxDESIGED_DATACertDate.Mask = "0000000";
            this.MaskedTextBoxDESIGED_DATACertDate.TabIndex = 19;
            this.MaskedTextBoxDESIGED_DATACertDate.TextChanged += new System.EventHandler(this.MaskedTextBoxDESIGED_DATACertDate_TextChanged);
            // 
            // DateTimePickerDESIGED_DATACertDate
            // 
            this.DateTimePickerDESIGED_DATACertDate.Location = new System.Drawing.Point(260, 195);
            this.DateTimePickerDESIGED_DATACertDate.Name = "DateTimePickerDESIGED_DATACertDate";
            this.DateTimePickerDESIGED_DATACertDate.Size = new System.Drawing.Size(200, 22);
            this.DateTimePickerDESIGED_DATACertDate.ShowCheckBox = true;
            this.DateTimePickerDESIGED_DATACertDate.TabIndex = 20;
            this.DateTimePickerDESIGED_DATACertDate.ValueChanged += new System.EventHandler(this.DateTimePickerDESIGED_DATACertDate_ValueChanged);
            // 
            // TabPageTRANS_DATA_M
            // 
            this.TabPageTRANS_DATA_M.Controls.Add(this.Label57);
            this.TabPageTRANS_DATA_M.Controls.Add(this.TextBoxTRANS_DATA_MApplyNo);
            this.TabPageTRANS_DATA_M.Controls.Add(this.Label58);
            this.TabPageTRANS_DATA_M.Controls.Add(this.TextBoxTRANS_DATA_MCompanyUID);
            this.TabPageTRANS_DATA_M.Controls.Add(this.Label59);
            this.TabPageTRANS_DATA_M.Controls.Add(this.TextBoxTRANS_DATA_MNameChinese);
            this.TabPageTRANS_DATA_M.Controls.Add(this.Label60);
            this.TabPageTRANS_DATA_M.Controls.Add(this.TextBoxTRANS_DATA_MAddressChinese);
            this.TabPageTRANS_DATA_M.Controls.Add(this.Label61);
            this.TabPageTRANS_DATA_M.Controls.Add(this.TextBoxTRANS_DATA_MNameOfManager);
            this.TabPageTRANS_DATA_M.Controls.Add(this.Label62);
            this.TabPageTRANS_DATA_M.Controls.Add(this.TextBoxTRANS_DATA_MNameOfContact);
            this.TabPageTRANS_DATA_M.Controls.Add(this.Label63);
            this.TabPageTRANS_DATA_M.Controls.Add(this.TextBoxTRANS_DATA_MTelOfContact);
            this.TabPageTRANS_DATA_M.Controls.Add(this.Label64);
            this.TabPageTRANS_DATA_M.Controls.Add(this.TextBoxTRANS_DATA_MFaxOfContact);
            this.TabPageTRANS_DATA_M.Controls.Add(this.Label65);
            this.TabPageTRANS_DATA_M.Controls.Add(this.TextBoxTRANS_DATA_MMail);
            this.TabPageTRANS_DATA_M.Controls.Add(this.Label66);
            this.TabPageTRANS_DATA_M.Controls.Add(this.TextBoxTRANS_N);
            this.TabPageTRANS_DATA_M.Controls.Add(this.LabelTRANS_UNID);
            this.TabPageTRANS_DATA_M.Controls.Add(this.ButtonTRANS_DATAToTop);
            this.TabPageTRANS_DATA_M.Controls.Add(this.ButtonTRANS_DATAToPrevious);
            this.TabPageTRANS_DATA_M.Controls.Add(this.ButtonTRANS_DATAToNext);
            this.TabPageTRANS_DATA_M.Controls.Add(this.ButtonTRANS_DATAToBottom);
            this.TabPageTRANS_DATA_M.Controls.Add(this.ButtonTRANS_DATADoAdd);
            this.TabPageTRANS_DATA_M.Controls.Add(this.ButtonTRANS_DATADoUpdate);
            this.TabPageTRANS_DATA_M.Controls.Add(this.ButtonTRANS_DATADoDelete);
            this.TabPageTRANS_DATA_M.Controls.Add(this.ButtonTRANS_DATADoDeleteAll);
            this.TabPageTRANS_DATA_M.Controls.Add(this.DataGridViewTRANS_DATA_D);
            this.TabPageTRANS_DATA_M.Name = "TabPageTRANS_DATA_M";
            this.TabPageTRANS_DATA_M.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageTRANS_DATA_M.UseVisualStyleBackColor = true;
            this.TabPageTRANS_DATA_M.TabIndex = 5;
            this.TabPageTRANS_DATA_M.Text = "證書轉換";
            // 
            // Label57
            // 
            this.Label57.Location = new System.Drawing.Point(15, 18);
            this.Label57.Name = "Label57";
            this.Label57.AutoSize = true;
            this.Label57.TabIndex = 0;
            this.Label57.Text = "申請案號";
            // 
            // TextBoxTRANS_DATA_MApplyNo
            // 
            this.TextBoxTRANS_DATA_MApplyNo.Location = new System.Drawing.Point(145, 15);
            this.TextBoxTRANS_DATA_MApplyNo.Name = "TextBoxTRANS_DATA_MApplyNo";
            this.TextBoxTRANS_DATA_MApplyNo.Size = new System.Drawing.Size(200, 22);
            this.TextBoxTRANS_DATA_MApplyNo.TabIndex = 1;
            // 
            // Label58
            // 
            this.Label58.Location = new System.Drawing.Point(15, 48);
            this.Label58.Name = "Label58";
            this.Label58.AutoSize = true;
            this.Label58.TabIndex = 2;
            this.Label58.Text = "統一編號";
            // 
            // TextBoxTRANS_DATA_MCompanyUID
            // 
            this.TextBoxTRANS_DATA_MCompanyUID.Location = new System.Drawing.Point(145, 45);
            this.TextBoxTRANS_DATA_MCompanyUID.Name = "TextBoxTRANS_DATA_MCompanyUID";
            this.TextBoxTRANS_DATA_MCompanyUID.Size = new System.Drawing.Size(200, 22);
            this.TextBoxTRANS_DATA_MCompanyUID.TabIndex = 3;
            // 
            // Label59
            // 
            this.Label59.Location = new System.Drawing.Point(15, 78);
            this.Label59.Name = "Label59";
            this.Label59.AutoSize = true;
            this.Label59.TabIndex = 4;
            this.Label59.Text = "名稱";
            // 
            // TextBoxTRANS_DATA_MNameChinese
            // 
            this.TextBoxTRANS_DATA_MNameChinese.Location = new System.Drawing.Point(145, 75);
            this.TextBoxTRANS_DATA_MNameChinese.Name = "TextBoxTRANS_DATA_MNameChinese";
            this.TextBoxTRANS_DATA_MNameChinese.Size = new System.Drawing.Size(700, 22);
            this.TextBoxTRANS_DATA_MNameChinese.TabIndex = 5;
            // 
            // Label60
            // 
            this.Label60.Location = new System.Drawing.Point(15, 108);
            this.Label60.Name = "Label60";
            this.Label60.AutoSize = true;
            this.Label60.TabIndex = 6;
            this.Label60.Text = "地址";
            // 
            // TextBoxTRANS_DATA_MAddressChinese
            // 
            this.TextBoxTRANS_DATA_MAddressChinese.Location = new System.Drawing.Point(145, 105);
            this.TextBoxTRANS_DATA_MAddressChinese.Name = "TextBoxTRANS_DATA_MAddressChinese";
            this.TextBoxTRANS_DATA_MAddressChinese.Size = new System.Drawing.Size(700, 22);
            this.TextBoxTRANS_DATA_MAddressChinese.TabIndex = 7;
            // 
            // Label61
            // 
            this.Label61.Location = new System.Drawing.Point(15, 138);
            this.Label61.Name = "Label61";
            this.Label61.AutoSize = true;
            this.Label61.TabIndex = 8;
            this.Label61.Text = "負責人";
            // 
            // TextBoxTRANS_DATA_MNameOfManager
            // 
            this.TextBoxTRANS_DATA_MNameOfManager.Location = new System.Drawing.Point(145, 135);
            this.TextBoxTRANS_DATA_MNameOfManager.Name = "TextBoxTRANS_DATA_MNameOfManager";
            this.TextBoxTRANS_DATA_MNameOfManager.Size = new System.Drawing.Size(250, 22);
            this.TextBoxTRANS_DATA_MNameOfManager.TabIndex = 9;
            // 
            // Label62
            // 
            this.Label62.Location = new System.Drawing.Point(500, 138);
            this.Label62.Name = "Label62";
            this.Label62.AutoSize = true;
            this.Label62.TabIndex = 10;
            this.Label62.Text = "聯絡人";
            // 
            // TextBoxTRANS_DATA_MNameOfContact
            // 
            this.TextBoxTRANS_DATA_MNameOfContact.Location = new System.Drawing.Point(620, 135);
            this.TextBoxTRANS_DATA_MNameOfContact.Name = "TextBoxTRANS_DATA_MNameOfContact";
            this.TextBoxTRANS_DATA_MNameOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxTRANS_DATA_MNameOfContact.TabIndex = 11;
            // 
            // Label63
            // 
            this.Label63.Location = new System.Drawing.Point(15, 168);
            this.Label63.Name = "Label63";
            this.Label63.AutoSize = true;
            this.Label63.TabIndex = 12;
            this.Label63.Text = "電話";
            // 
            // TextBoxTRANS_DATA_MTelOfContact
            // 
            this.TextBoxTRANS_DATA_MTelOfContact.Location = new System.Drawing.Point(145, 165);
            this.TextBoxTRANS_DATA_MTelOfContact.Name = "TextBoxTRANS_DATA_MTelOfContact";
            this.TextBoxTRANS_DATA_MTelOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxTRANS_DATA_MTelOfContact.TabIndex = 13;
            // 
            // Label64
            // 
            this.Label64.Location = new System.Drawing.Point(500, 168);
            this.Label64.Name = "Label64";
            this.Label64.AutoSize = true;
            this.Label64.TabIndex = 14;
            this.Label64.Text = "傳真";
            // 
            // TextBoxTRANS_DATA_MFaxOfContact
            // 
            this.TextBoxTRANS_DATA_MFaxOfContact.Location = new System.Drawing.Point(620, 165);
            this.TextBoxTRANS_DATA_MFaxOfContact.Name = "TextBoxTRANS_DATA_MFaxOfContact";
            this.TextBoxTRANS_DATA_MFaxOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxTRANS_DATA_MFaxOfContact.TabIndex = 15;
            // 
            // Label65
            // 
            this.Label65.Location = new System.Drawing.Point(15, 198);
            this.Label65.Name = "Label65";
            this.Label65.AutoSize = true;
            this.Label65.TabIndex = 16;
            this.Label65.Text = "電子郵件";
            // 
            // TextBoxTRANS_DATA_MMail
            // 
            this.TextBoxTRANS_DATA_MMail.Location = new System.Drawing.Point(145, 195);
            this.TextBoxTRANS_DATA_MMail.Name = "TextBoxTRANS_DATA_MMail";
            this.TextBoxTRANS_DATA_MMail.Size = new System.Drawing.Size(250, 22);
            this.TextBoxTRANS_DATA_MMail.TabIndex = 17;
            // 
            // Label66
            // 
            this.Label66.Location = new System.Drawing.Point(15, 238);
            this.Label66.Name = "Label66";
            this.Label66.AutoSize = true;
            this.Label66.TabIndex = 18;
            this.Label66.Text = "原證書號碼";
            // 
            // TextBoxTRANS_N
            // 
            this.TextBoxTRANS_N.Location = new System.Drawing.Point(145, 235);
            this.TextBoxTRANS_N.Name = "TextBoxTRANS_N";
            this.TextBoxTRANS_N.Size = new System.Drawing.Size(250, 22);
            this.TextBoxTRANS_N.TabIndex = 19;
            // 
            // LabelTRANS_UNID
            // 
            this.LabelTRANS_UNID.Location = new System.Drawing.Point(420, 238);
            this.LabelTRANS_UNID.Name = "LabelTRANS_UNID";
            this.LabelTRANS_UNID.AutoSize = true;
            this.LabelTRANS_UNID.Visible = false;
            this.LabelTRANS_UNID.TabIndex = 20;
            this.LabelTRANS_UNID.Text = "";
            // 
            // ButtonTRANS_DATAToTop
            // 
            this.ButtonTRANS_DATAToTop.Location = new System.Drawing.Point(15, 267);
            this.ButtonTRANS_DATAToTop.Name = "ButtonTRANS_DATAToTop";
            this.ButtonTRANS_DATAToTop.Size = new System.Drawing.Size(78, 26);
            this.ButtonTRANS_DATAToTop.UseVisualStyleBackColor = true;
            this.ButtonTRANS_DATAToTop.TabIndex = 21;
            this.ButtonTRANS_DATAToTop.Text = "第一筆";
            this.ButtonTRANS_DATAToTop.Click += new System.EventHandler(this.ButtonTRANS_DATAToTop_Click);
            // 
            // ButtonTRANS_DATAToPrevious
            // 
            this.ButtonTRANS_DATAToPrevious.Location = new System.Drawing.Point(97, 267);
            this.ButtonTRANS_DATAToPrevious.Name = "ButtonTRANS_DATAToPrevious";
            this.ButtonTRANS_DATAToPrevious.Size = new System.Drawing.Size(78, 26);
            this.ButtonTRANS_DATAToPrevious.UseVisualStyleBackColor = true;
            this.ButtonTRANS_DATAToPrevious.TabIndex = 22;
            this.ButtonTRANS_DATAToPrevious.Text = "上一筆";
            this.ButtonTRANS_DATAToPrevious.Click += new System.EventHandler(this.ButtonTRANS_DATAToPrevious_Click);
            // 
            // ButtonTRANS_DATAToNext
            // 
            this.ButtonTRANS_DATAToNext.Location = new System.Drawing.Point(179, 267);
            this.ButtonTRANS_DATAToNext.Name = "ButtonTRANS_DATAToNext";
            this.ButtonTRANS_DATAToNext.Size = new System.Drawing.Size(78, 26);
            this.ButtonTRANS_DATAToNext.UseVisualStyleBackColor = true;
            this.ButtonTRANS_DATAToNext.TabIndex = 23;
            this.ButtonTRANS_DATAToNext.Text = "下一筆";
            this.ButtonTRANS_DATAToNext.Click += new System.EventHandler(this.ButtonTRANS_DATAToNext_Click);
            // 
            // ButtonTRANS_DATAToBottom
            // 
            this.ButtonTRANS_DATAToBottom.Location = new System.Drawing.Point(261, 267);
            this.ButtonTRANS_DATAToBottom.Name = "ButtonTRANS_DATAToBottom";
            this.ButtonTRANS_DATAToBottom.Size = new System.Drawing.Size(78, 26);
            this.ButtonTRANS_DATAToBottom.UseVisualStyleBackColor = true;
            this.ButtonTRANS_DATAToBottom.TabIndex = 24;
            this.ButtonTRANS_DATAToBottom.Text = "最末筆";
            this.ButtonTRANS_DATAToBottom.Click += new System.EventHandler(this.ButtonTRANS_DATAToBottom_Click);
            // 
            // ButtonTRANS_DATADoAdd
            // 
            this.ButtonTRANS_DATADoAdd.Location = new System.Drawing.Point(343, 267);
            this.ButtonTRANS_DATADoAdd.Name = "ButtonTRANS_DATADoAdd";
            this.ButtonTRANS_DATADoAdd.Size = new System.Drawing.Size(78, 26);
            this.ButtonTRANS_DATADoAdd.UseVisualStyleBackColor = true;
            this.ButtonTRANS_DATADoAdd.TabIndex = 25;
            this.ButtonTRANS_DATADoAdd.Text = "新增";
            this.ButtonTRANS_DATADoAdd.Click += new System.EventHandler(this.ButtonTRANS_DATADoAdd_Click);
            // 
            // ButtonTRANS_DATADoUpdate
            // 
            this.ButtonTRANS_DATADoUpdate.Location = new System.Drawing.Point(425, 267);
            this.ButtonTRANS_DATADoUpdate.Name = "ButtonTRANS_DATADoUpdate";
            this.ButtonTRANS_DATADoUpdate.Size = new System.Drawing.Size(78, 26);
            this.ButtonTRANS_DATADoUpdate.UseVisualStyleBackColor = true;
            this.ButtonTRANS_DATADoUpdate.TabIndex = 26;
            this.ButtonTRANS_DATADoUpdate.Text = "修改";
            this.ButtonTRANS_DATADoUpdate.Click += new System.EventHandler(this.ButtonTRANS_DATADoUpdate_Click);
            // 
            // ButtonTRANS_DATADoDelete
            // 
            this.ButtonTRANS_DATADoDelete.Location = new System.Drawing.Point(507, 267);
            this.ButtonTRANS_DATADoDelete.Name = "ButtonTRANS_DATADoDelete";
            this.ButtonTRANS_DATADoDelete.Size = new System.Drawing.Size(78, 26);
            this.ButtonTRANS_DATADoDelete.UseVisualStyleBackColor = true;
            this.ButtonTRANS_DATADoDelete.TabIndex = 27;
            this.ButtonTRANS_DATADoDelete.Text = "刪除";
            this.ButtonTRANS_DATADoDelete.Click += new System.EventHandler(this.ButtonTRANS_DATADoDelete_Click);
            // 
            // ButtonTRANS_DATADoDeleteAll
            // 
            this.ButtonTRANS_DATADoDeleteAll.Location = new System.Drawing.Point(589, 267);
            this.ButtonTRANS_DATADoDeleteAll.Name = "ButtonTRANS_DATADoDeleteAll";
            this.ButtonTRANS_DATADoDeleteAll.Size = new System.Drawing.Size(78, 26);
            this.ButtonTRANS_DATADoDeleteAll.UseVisualStyleBackColor = true;
            this.ButtonTRANS_DATADoDeleteAll.TabIndex = 28;
            this.ButtonTRANS_DATADoDeleteAll.Text = "全部刪除";
            this.ButtonTRANS_DATADoDeleteAll.Click += new System.EventHandler(this.ButtonTRANS_DATADoDeleteAll_Click);
            // 
            // DataGridViewTRANS_DATA_D
            // 
            this.DataGridViewTRANS_DATA_D.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.TRANS_UNID,
            this.TRANS_N});
            this.DataGridViewTRANS_DATA_D.Location = new System.Drawing.Point(15, 300);
            this.DataGridViewTRANS_DATA_D.Name = "DataGridViewTRANS_DATA_D";
            this.DataGridViewTRANS_DATA_D.Size = new System.Drawing.Size(940, 320);
            this.DataGridViewTRANS_DATA_D.AllowUserToAddRows = false;
            this.DataGridViewTRANS_DATA_D.AllowUserToDeleteRows = false;
            this.DataGridViewTRANS_DATA_D.AutoGenerateColumns = false;
            this.DataGridViewTRANS_DATA_D.ReadOnly = true;
            this.DataGridViewTRANS_DATA_D.MultiSelect = false;
            this.DataGridViewTRANS_DATA_D.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DataGridViewTRANS_DATA_D.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewTRANS_DATA_D.TabIndex = 29;
            this.DataGridViewTRANS_DATA_D.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.DataGridViewTRANS_DATA_D_CellClick);
            this.DataGridViewTRANS_DATA_D.RowHeaderMouseClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.DataGridViewTRANS_DATA_D_RowHeaderMouseClick);
            // 
            // TRANS_UNID
            // 
            this.TRANS_UNID.Name = "TRANS_UNID";
            this.TRANS_UNID.DataPropertyName = "TRANS_UNID";
            this.TRANS_UNID.HeaderText = "";
            this.TRANS_UNID.Visible = false;
            this.TRANS_UNID.ReadOnly = true;
            // 
            // TRANS_N
            // 
            this.TRANS_N.Name = "TRANS_N";
            this.TRANS_N.DataPropertyName = "TRANS_N";
            this.TRANS_N.HeaderText = "原證書號碼";
            this.TRANS_N.Width = 300;
            this.TRANS_N.ReadOnly = true;
            // 
            // TabPageCASECHANGE_DATA
            // 
            this.TabPageCASECHANGE_DATA.Controls.Add(this.Label67);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.TextBoxCASECHANGE_DATAContact);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.Label68);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.TextBoxCASECHANGE_DATAContactTel);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.Label69);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.TextBoxCASECHANGE_DATAContactFax);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.Label70);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.TextBoxCASECHANGE_C);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.ComboBoxCASECHANGE_C);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.Label71);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.TextBoxCASECHANGE_B);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.Label72);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.TextBoxCASECHANGE_A);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.LabelCASECHANGE_UNID);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.ButtonCASECHANGE_DATADoAdd);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.ButtonCASECHANGE_DATADoUpdate);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.ButtonCASECHANGE_DATADoDelete);
            this.TabPageCASECHANGE_DATA.Controls.Add(this.DataGridViewCASECHANGE_DATA);
            this.TabPageCASECHANGE_DATA.Name = "TabPageCASECHANGE_DATA";
            this.TabPageCASECHANGE_DATA.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageCASECHANGE_DATA.UseVisualStyleBackColor = true;
            this.TabPageCASECHANGE_DATA.TabIndex = 6;
            this.TabPageCASECHANGE_DATA.Text = "變更";
            // 
            // Label67
            // 
            this.Label67.Location = new System.Drawing.Point(15, 18);
            this.Label67.Name = "Label67";
            this.Label67.AutoSize = true;
            this.Label67.TabIndex = 0;
            this.Label67.Text = "聯絡人";
            // 
            // TextBoxCASECHANGE_DATAContact
            // 
            this.TextBoxCASECHANGE_DATAContact.Location = new System.Drawing.Point(85, 15);
            this.TextBoxCASECHANGE_DATAContact.Name = "TextBoxCASECHANGE_DATAContact";
            this.TextBoxCASECHANGE_DATAContact.Size = new System.Drawing.Size(200, 22);
            this.TextBoxCASECHANGE_DATAContact.TabIndex = 1;
            // 
            // Label68
            // 
            this.Label68.Location = new System.Drawing.Point(330, 18);
            this.Label68.Name = "Label68";
            this.Label68.AutoSize = true;
            this.Label68.TabIndex = 2;
            this.Label68.Text = "電話";
            // 
            // TextBoxCASECHANGE_DATAContactTel
            // 
            this.TextBoxCASECHANGE_DATAContactTel.Location = new System.Drawing.Point(400, 15);
            this.TextBoxCASECHANGE_DATAContactTel.Name = "TextBoxCASECHANGE_DATAContactTel";
            this.TextBoxCASECHANGE_DATAContactTel.Size = new System.Drawing.Size(200, 22);
            this.TextBoxCASECHANGE_DATAContactTel.TabIndex = 3;
            // 
            // Label69
            // 
            this.Label69.Location = new System.Drawing.Point(645, 18);
            this.Label69.Name = "Label69";
            this.Label69.AutoSize = true;
            this.Label69.TabIndex = 4;
            this.Label69.Text = "傳真";
            // 
            // TextBoxCASECHANGE_DATAContactFax
            // 
            this.TextBoxCASECHANGE_DATAContactFax.Location = new System.Drawing.Point(715, 15);
            this.TextBoxCASECHANGE_DATAContactFax.Name = "TextBoxCASECHANGE_DATAContactFax";
            this.TextBoxCASECHANGE_DATAContactFax.Size = new System.Drawing.Size(200, 22);
            this.TextBoxCASECHANGE_DATAContactFax.TabIndex = 5;
            // 
            // Label70
            // 
            this.Label70.Location = new System.Drawing.Point(15, 58);
            this.Label70.Name = "Label70";
            this.Label70.AutoSize = true;
            this.Label70.TabIndex = 6;
            this.Label70.Text = "變更項目";
            // 
            // TextBoxCASECHANGE_C
            // 
            this.TextBoxCASECHANGE_C.Location = new System.Drawing.Point(95, 55);
            this.TextBoxCASECHANGE_C.Name = "TextBoxCASECHANGE_C";
            this.TextBoxCASECHANGE_C.Size = new System.Drawing.Size(50, 22);
            this.TextBoxCASECHANGE_C.TabIndex = 7;
            this.TextBoxCASECHANGE_C.TextChanged += new System.EventHandler(this.TextBoxCASECHANGE_C_TextChanged);
            // 
            // ComboBoxCASECHANGE_C
            // 
            this.ComboBoxCASECHANGE_C.Location = new System.Drawing.Point(150, 55);
            this.ComboBoxCASECHANGE_C.Name = "ComboBoxCASECHANGE_C";
            this.ComboBoxCASECHANGE_C.Size = new System.Drawing.Size(350, 20);
            this.ComboBoxCASECHANGE_C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxCASECHANGE_C.DisplayMember = "Code_Name";
            this.ComboBoxCASECHANGE_C.ValueMember = "Code_Id";
            this.ComboBoxCASECHANGE_C.FormattingEnabled = true;
            this.ComboBoxCASECHANGE_C.TabIndex = 8;
            this.ComboBoxCASECHANGE_C.SelectedIndexChanged += new System.EventHandler(this.ComboBoxCASECHANGE_C_SelectedIndexChanged);
            // 
            // Label71
            // 
            this.Label71.Location = new System.Drawing.Point(15, 88);
            this.Label71.Name = "Label71";
            this.Label71.AutoSize = true;
            this.Label71.TabIndex = 9;
            this.Label71.Text = "變更前";
            // 
            // TextBoxCASECHANGE_B
            // 
            this.TextBoxCASECHANGE_B.Location = new System.Drawing.Point(95, 85);
            this.TextBoxCASECHANGE_B.Name = "TextBoxCASECHANGE_B";
            this.TextBoxCASECHANGE_B.Size = new System.Drawing.Size(700, 22);
            this.TextBoxCASECHANGE_B.TabIndex = 10;
            // 
            // Label72
            // 
            this.Label72.Location = new System.Drawing.Point(15, 118);
            this.Label72.Name = "Label72";
            this.Label72.AutoSize = true;
            this.Label72.TabIndex = 11;
            this.Label72.Text = "變更後";
            // 
            // TextBoxCASECHANGE_A
            // 
            this.TextBoxCASECHANGE_A.Location = new System.Drawing.Point(95, 115);
            this.TextBoxCASECHANGE_A.Name = "TextBoxCASECHANGE_A";
            this.TextBoxCASECHANGE_A.Size = new System.Drawing.Size(700, 22);
            this.TextBoxCASECHANGE_A.TabIndex = 12;
            // 
            // LabelCASECHANGE_UNID
            // 
            this.LabelCASECHANGE_UNID.Location = new System.Drawing.Point(600, 153);
            this.LabelCASECHANGE_UNID.Name = "LabelCASECHANGE_UNID";
            this.LabelCASECHANGE_UNID.AutoSize = true;
            this.LabelCASECHANGE_UNID.Visible = false;
            this.LabelCASECHANGE_UNID.TabIndex = 13;
            this.LabelCASECHANGE_UNID.Text = "";
            // 
            // ButtonCASECHANGE_DATADoAdd
            // 
            this.ButtonCASECHANGE_DATADoAdd.Location = new System.Drawing.Point(15, 150);
            this.ButtonCASECHANGE_DATADoAdd.Name = "ButtonCASECHANGE_DATADoAdd";
            this.ButtonCASECHANGE_DATADoAdd.Size = new System.Drawing.Size(78, 26);
            this.ButtonCASECHANGE_DATADoAdd.UseVisualStyleBackColor = true;
            this.ButtonCASECHANGE_DATADoAdd.TabIndex = 14;
            this.ButtonCASECHANGE_DATADoAdd.Text = "新增";
            this.ButtonCASECHANGE_DATADoAdd.Click += new System.EventHandler(this.ButtonCASECHANGE_DATADoAdd_Click);
            // 
            // ButtonCASECHANGE_DATADoUpdate
            // 
            this.ButtonCASECHANGE_DATADoUpdate.Location = new System.Drawing.Point(97, 150);
            this.ButtonCASECHANGE_DATADoUpdate.Name = "ButtonCASECHANGE_DATADoUpdate";
            this.ButtonCASECHANGE_DATADoUpdate.Size = new System.Drawing.Size(78, 26);
            this.ButtonCASECHANGE_DATADoUpdate.UseVisualStyleBackColor = true;
            this.ButtonCASECHANGE_DATADoUpdate.TabIndex = 15;
            this.ButtonCASECHANGE_DATADoUpdate.Text = "修改";
            this.ButtonCASECHANGE_DATADoUpdate.Click += new System.EventHandler(this.ButtonCASECHANGE_DATADoUpdate_Click);
            // 
            // ButtonCASECHANGE_DATADoDelete
            // 
            this.ButtonCASECHANGE_DATADoDelete.Location = new System.Drawing.Point(179, 150);
            this.ButtonCASECHANGE_DATADoDelete.Name = "ButtonCASECHANGE_DATADoDelete";
            this.ButtonCASECHANGE_DATADoDelete.Size = new System.Drawing.Size(78, 26);
            this.ButtonCASECHANGE_DATADoDelete.UseVisualStyleBackColor = true;
            this.ButtonCASECHANGE_DATADoDelete.TabIndex = 16;
            this.ButtonCASECHANGE_DATADoDelete.Text = "刪除";
            this.ButtonCASECHANGE_DATADoDelete.Click += new System.EventHandler(this.ButtonCASECHANGE_DATADoDelete_Click);
            // 
            // DataGridViewCASECHANGE_DATA
            // 
            this.DataGridViewCASECHANGE_DATA.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.CASECHANGE_UNID,
            this.CASECHANGE_C,
            this.CASECHANGE_S,
            this.CASECHANGE_B,
            this.CASECHANGE_A});
            this.DataGridViewCASECHANGE_DATA.Location = new System.Drawing.Point(15, 185);
            this.DataGridViewCASECHANGE_DATA.Name = "DataGridViewCASECHANGE_DATA";
            this.DataGridViewCASECHANGE_DATA.Size = new System.Drawing.Size(940, 430);
            this.DataGridViewCASECHANGE_DATA.AllowUserToAddRows = false;
            this.DataGridViewCASECHANGE_DATA.AllowUserToDeleteRows = false;
            this.DataGridViewCASECHANGE_DATA.AutoGenerateColumns = false;
            this.DataGridViewCASECHANGE_DATA.ReadOnly = true;
            this.DataGridViewCASECHANGE_DATA.MultiSelect = false;
            this.DataGridViewCASECHANGE_DATA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DataGridViewCASECHANGE_DATA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewCASECHANGE_DATA.TabIndex = 17;
            this.DataGridViewCASECHANGE_DATA.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.DataGridViewCASECHANGE_DATA_CellClick);
            this.DataGridViewCASECHANGE_DATA.RowHeaderMouseClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.DataGridViewCASECHANGE_DATA_RowHeaderMouseClick);
            // 
            // CASECHANGE_UNID
            // 
            this.CASECHANGE_UNID.Name = "CASECHANGE_UNID";
            this.CASECHANGE_UNID.DataPropertyName = "CASECHANGE_UNID";
            this.CASECHANGE_UNID.HeaderText = "";
            this.CASECHANGE_UNID.Visible = false;
            this.CASECHANGE_UNID.ReadOnly = true;
            // 
            // CASECHANGE_C
            // 
            this.CASECHANGE_C.Name = "CASECHANGE_C";
            this.CASECHANGE_C.DataPropertyName = "CASECHANGE_C";
            this.CASECHANGE_C.HeaderText = "代碼";
            this.CASECHANGE_C.Width = 60;
            this.CASECHANGE_C.ReadOnly = true;
            // 
            // CASECHANGE_S
            // 
            this.CASECHANGE_S.Name = "CASECHANGE_S";
            this.CASECHANGE_S.DataPropertyName = "CASECHANGE_S";
            this.CASECHANGE_S.HeaderText = "變更項目";
            this.CASECHANGE_S.Width = 250;
            this.CASECHANGE_S.ReadOnly = true;
            // 
            // CASECHANGE_B
            // 
            this.CASECHANGE_B.Name = "CASECHANGE_B";
            this.CASECHANGE_B.DataPropertyName = "CASECHANGE_B";
            this.CASECHANGE_B.HeaderText = "變更前";
            this.CASECHANGE_B.Width = 280;
            this.CASECHANGE_B.ReadOnly = true;
            // 
            // CASECHANGE_A
            // 
            this.CASECHANGE_A.Name = "CASECHANGE_A";
            this.CASECHANGE_A.DataPropertyName = "CASECHANGE_A";
            this.CASECHANGE_A.HeaderText = "變更後";
            this.CASECHANGE_A.Width = 280;
            this.CASECHANGE_A.ReadOnly = true;
            // 
            // TabPageAPPROVE_CASE
            // 
            this.TabPageAPPROVE_CASE.Controls.Add(this.Label73);
            this.TabPageAPPROVE_CASE.Controls.Add(this.TextBoxAPPROVE_CASEApprvRsp);
            this.TabPageAPPROVE_CASE.Controls.Add(this.Label74);
            this.TabPageAPPROVE_CASE.Controls.Add(this.TextBoxAPPROVE_CASEAContact);
            this.TabPageAPPROVE_CASE.Controls.Add(this.Label85);
            this.TabPageAPPROVE_CASE.Controls.Add(this.TextBoxAPPROVE_CASEAContactTel);
            this.TabPageAPPROVE_CASE.Controls.Add(this.Label87);
            this.TabPageAPPROVE_CASE.Controls.Add(this.TextBoxAPPROVE_CASEAFax);
            this.TabPageAPPROVE_CASE.Name = "TabPageAPPROVE_CASE";
            this.TabPageAPPROVE_CASE.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageAPPROVE_CASE.UseVisualStyleBackColor = true;
            this.TabPageAPPROVE_CASE.TabIndex = 7;
            this.TabPageAPPROVE_CASE.Text = "核准案件";
            // 
            // Label73
            // 
            this.Label73.Location = new System.Drawing.Point(15, 18);
            this.Label73.Name = "Label73";
            this.Label73.AutoSize = true;
            this.Label73.TabIndex = 0;
            this.Label73.Text = "申請理由";
            // 
            // TextBoxAPPROVE_CASEApprvRsp
            // 
            this.TextBoxAPPROVE_CASEApprvRsp.Location = new System.Drawing.Point(145, 15);
            this.TextBoxAPPROVE_CASEApprvRsp.Name = "TextBoxAPPROVE_CASEApprvRsp";
            this.TextBoxAPPROVE_CASEApprvRsp.Size = new System.Drawing.Size(700, 200);
            this.TextBoxAPPROVE_CASEApprvRsp.Multiline = true;
            this.TextBoxAPPROVE_CASEApprvRsp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.TextBoxAPPROVE_CASEApprvRsp.TabIndex = 1;
            // 
            // Label74
            // 
            this.Label74.Location = new System.Drawing.Point(15, 233);
            this.Label74.Name = "Label74";
            this.Label74.AutoSize = true;
            this.Label74.TabIndex = 2;
            this.Label74.Text = "聯絡人";
            // 
            // TextBoxAPPROVE_CASEAContact
            // 
            this.TextBoxAPPROVE_CASEAContact.Location = new System.Drawing.Point(145, 230);
            this.TextBoxAPPROVE_CASEAContact.Name = "TextBoxAPPROVE_CASEAContact";
            this.TextBoxAPPROVE_CASEAContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAPPROVE_CASEAContact.TabIndex = 3;
            // 
            // Label85
            // 
            this.Label85.Location = new System.Drawing.Point(15, 263);
            this.Label85.Name = "Label85";
            this.Label85.AutoSize = true;
            this.Label85.TabIndex = 4;
            this.Label85.Text = "電話";
            // 
            // TextBoxAPPROVE_CASEAContactTel
            // 
            this.TextBoxAPPROVE_CASEAContactTel.Location = new System.Drawing.Point(145, 260);
            this.TextBoxAPPROVE_CASEAContactTel.Name = "TextBoxAPPROVE_CASEAContactTel";
            this.TextBoxAPPROVE_CASEAContactTel.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAPPROVE_CASEAContactTel.TabIndex = 5;
            // 
            // Label87
            // 
            this.Label87.Location = new System.Drawing.Point(15, 293);
            this.Label87.Name = "Label87";
            this.Label87.AutoSize = true;
            this.Label87.TabIndex = 6;
            this.Label87.Text = "傳真";
            // 
            // TextBoxAPPROVE_CASEAFax
            // 
            this.TextBoxAPPROVE_CASEAFax.Location = new System.Drawing.Point(145, 290);
            this.TextBoxAPPROVE_CASEAFax.Name = "TextBoxAPPROVE_CASEAFax";
            this.TextBoxAPPROVE_CASEAFax.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAPPROVE_CASEAFax.TabIndex = 7;
            // 
            // TabPageAGENT_SALE
            // 
            this.TabPageAGENT_SALE.Controls.Add(this.Label75);
            this.TabPageAGENT_SALE.Controls.Add(this.TextBoxAGENT_SALEAgent_ApplyNo);
            this.TabPageAGENT_SALE.Controls.Add(this.Label80);
            this.TabPageAGENT_SALE.Controls.Add(this.TextBoxAGENT_SALEAgent_NameChinese);
            this.TabPageAGENT_SALE.Controls.Add(this.Label77);
            this.TabPageAGENT_SALE.Controls.Add(this.TextBoxAGENT_SALEAgent_AddressChinese);
            this.TabPageAGENT_SALE.Controls.Add(this.Label78);
            this.TabPageAGENT_SALE.Controls.Add(this.TextBoxAGENT_SALEAgent_CompanyID);
            this.TabPageAGENT_SALE.Controls.Add(this.Label79);
            this.TabPageAGENT_SALE.Controls.Add(this.TextBoxAGENT_SALEAgent_NameOfManager);
            this.TabPageAGENT_SALE.Controls.Add(this.Label81);
            this.TabPageAGENT_SALE.Controls.Add(this.TextBoxAGENT_SALEAgent_NameOfContact);
            this.TabPageAGENT_SALE.Controls.Add(this.Label83);
            this.TabPageAGENT_SALE.Controls.Add(this.TextBoxAGENT_SALEAgent_TelOfContact);
            this.TabPageAGENT_SALE.Controls.Add(this.Label82);
            this.TabPageAGENT_SALE.Controls.Add(this.TextBoxAGENT_SALEAgent_Email);
            this.TabPageAGENT_SALE.Controls.Add(this.Label84);
            this.TabPageAGENT_SALE.Controls.Add(this.TextBoxAGENT_SALEAgent_ProductName);
            this.TabPageAGENT_SALE.Controls.Add(this.Label86);
            this.TabPageAGENT_SALE.Controls.Add(this.MaskedTextBoxAGENT_SALEAgent_Date);
            this.TabPageAGENT_SALE.Controls.Add(this.DateTimePickerAGENT_SALEAgent_Date);
            this.TabPageAGENT_SALE.Controls.Add(this.Label76);
            this.TabPageAGENT_SALE.Controls.Add(this.TextBoxAgent_Serial);
            this.TabPageAGENT_SALE.Controls.Add(this.LabelAgent_UNID);
            this.TabPageAGENT_SALE.Controls.Add(this.ButtonAgent_SerialToTop);
            this.TabPageAGENT_SALE.Controls.Add(this.ButtonAgent_SerialToPrevious);
            this.TabPageAGENT_SALE.Controls.Add(this.ButtonAgent_SerialToNext);
            this.TabPageAGENT_SALE.Controls.Add(this.ButtonAgent_SerialToBottom);
            this.TabPageAGENT_SALE.Controls.Add(this.ButtonAgent_SerialDoAdd);
            this.TabPageAGENT_SALE.Controls.Add(this.ButtonAgent_SerialDoUpdate);
            this.TabPageAGENT_SALE.Controls.Add(this.ButtonAgent_SerialDoDelete);
            this.TabPageAGENT_SALE.Controls.Add(this.ButtonAgent_SerialDoDeleteAll);
            this.TabPageAGENT_SALE.Controls.Add(this.DataGridViewAGENT_SERIAL);
            this.TabPageAGENT_SALE.Name = "TabPageAGENT_SALE";
            this.TabPageAGENT_SALE.Padding = new System.Windows.Forms.Padding(3);
            this.TabPageAGENT_SALE.UseVisualStyleBackColor = true;
            this.TabPageAGENT_SALE.TabIndex = 8;
            this.TabPageAGENT_SALE.Text = "以他人名義銷售";
            // 
            // Label75
            // 
            this.Label75.Location = new System.Drawing.Point(15, 18);
            this.Label75.Name = "Label75";
            this.Label75.AutoSize = true;
            this.Label75.TabIndex = 0;
            this.Label75.Text = "證書號碼";
            // 
            // TextBoxAGENT_SALEAgent_ApplyNo
            // 
            this.TextBoxAGENT_SALEAgent_ApplyNo.Location = new System.Drawing.Point(145, 15);
            this.TextBoxAGENT_SALEAgent_ApplyNo.Name = "TextBoxAGENT_SALEAgent_ApplyNo";
            this.TextBoxAGENT_SALEAgent_ApplyNo.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAGENT_SALEAgent_ApplyNo.TabIndex = 1;
            // 
            // Label80
            // 
            this.Label80.Location = new System.Drawing.Point(15, 48);
            this.Label80.Name = "Label80";
            this.Label80.AutoSize = true;
            this.Label80.TabIndex = 2;
            this.Label80.Text = "營業所名稱";
            // 
            // TextBoxAGENT_SALEAgent_NameChinese
            // 
            this.TextBoxAGENT_SALEAgent_NameChinese.Location = new System.Drawing.Point(145, 45);
            this.TextBoxAGENT_SALEAgent_NameChinese.Name = "TextBoxAGENT_SALEAgent_NameChinese";
            this.TextBoxAGENT_SALEAgent_NameChinese.Size = new System.Drawing.Size(700, 22);
            this.TextBoxAGENT_SALEAgent_NameChinese.TabIndex = 3;
            // 
            // Label77
            // 
            this.Label77.Location = new System.Drawing.Point(15, 78);
            this.Label77.Name = "Label77";
            this.Label77.AutoSize = true;
            this.Label77.TabIndex = 4;
            this.Label77.Text = "地址";
            // 
            // TextBoxAGENT_SALEAgent_AddressChinese
            // 
            this.TextBoxAGENT_SALEAgent_AddressChinese.Location = new System.Drawing.Point(145, 75);
            this.TextBoxAGENT_SALEAgent_AddressChinese.Name = "TextBoxAGENT_SALEAgent_AddressChinese";
            this.TextBoxAGENT_SALEAgent_AddressChinese.Size = new System.Drawing.Size(700, 22);
            this.TextBoxAGENT_SALEAgent_AddressChinese.TabIndex = 5;
            // 
            // Label78
            // 
            this.Label78.Location = new System.Drawing.Point(15, 108);
            this.Label78.Name = "Label78";
            this.Label78.AutoSize = true;
            this.Label78.TabIndex = 6;
            this.Label78.Text = "統一編號";
            // 
            // TextBoxAGENT_SALEAgent_CompanyID
            // 
            this.TextBoxAGENT_SALEAgent_CompanyID.Location = new System.Drawing.Point(145, 105);
            this.TextBoxAGENT_SALEAgent_CompanyID.Name = "TextBoxAGENT_SALEAgent_CompanyID";
            this.TextBoxAGENT_SALEAgent_CompanyID.Size = new System.Drawing.Size(200, 22);
            this.TextBoxAGENT_SALEAgent_CompanyID.TabIndex = 7;
            // 
            // Label79
            // 
            this.Label79.Location = new System.Drawing.Point(500, 108);
            this.Label79.Name = "Label79";
            this.Label79.AutoSize = true;
            this.Label79.TabIndex = 8;
            this.Label79.Text = "負責人";
            // 
            // TextBoxAGENT_SALEAgent_NameOfManager
            // 
            this.TextBoxAGENT_SALEAgent_NameOfManager.Location = new System.Drawing.Point(620, 105);
            this.TextBoxAGENT_SALEAgent_NameOfManager.Name = "TextBoxAGENT_SALEAgent_NameOfManager";
            this.TextBoxAGENT_SALEAgent_NameOfManager.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAGENT_SALEAgent_NameOfManager.TabIndex = 9;
            // 
            // Label81
            // 
            this.Label81.Location = new System.Drawing.Point(15, 138);
            this.Label81.Name = "Label81";
            this.Label81.AutoSize = true;
            this.Label81.TabIndex = 10;
            this.Label81.Text = "聯絡人";
            // 
            // TextBoxAGENT_SALEAgent_NameOfContact
            // 
            this.TextBoxAGENT_SALEAgent_NameOfContact.Location = new System.Drawing.Point(145, 135);
            this.TextBoxAGENT_SALEAgent_NameOfContact.Name = "TextBoxAGENT_SALEAgent_NameOfContact";
            this.TextBoxAGENT_SALEAgent_NameOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAGENT_SALEAgent_NameOfContact.TabIndex = 11;
            // 
            // Label83
            // 
            this.Label83.Location = new System.Drawing.Point(500, 138);
            this.Label83.Name = "Label83";
            this.Label83.AutoSize = true;
            this.Label83.TabIndex = 12;
            this.Label83.Text = "聯絡電話";
            // 
            // TextBoxAGENT_SALEAgent_TelOfContact
            // 
            this.TextBoxAGENT_SALEAgent_TelOfContact.Location = new System.Drawing.Point(620, 135);
            this.TextBoxAGENT_SALEAgent_TelOfContact.Name = "TextBoxAGENT_SALEAgent_TelOfContact";
            this.TextBoxAGENT_SALEAgent_TelOfContact.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAGENT_SALEAgent_TelOfContact.TabIndex = 13;
            // 
            // Label82
            // 
            this.Label82.Location = new System.Drawing.Point(15, 168);
            this.Label82.Name = "Label82";
            this.Label82.AutoSize = true;
            this.Label82.TabIndex = 14;
            this.Label82.Text = "電子郵件";
            // 
            // TextBoxAGENT_SALEAgent_Email
            // 
            this.TextBoxAGENT_SALEAgent_Email.Location = new System.Drawing.Point(145, 165);
            this.TextBoxAGENT_SALEAgent_Email.Name = "TextBoxAGENT_SALEAgent_Email";
            this.TextBoxAGENT_SALEAgent_Email.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAGENT_SALEAgent_Email.TabIndex = 15;
            // 
            // Label84
            // 
            this.Label84.Location = new System.Drawing.Point(500, 168);
            this.Label84.Name = "Label84";
            this.Label84.AutoSize = true;
            this.Label84.TabIndex = 16;
            this.Label84.Text = "產品品牌";
            // 
            // TextBoxAGENT_SALEAgent_ProductName
            // 
            this.TextBoxAGENT_SALEAgent_ProductName.Location = new System.Drawing.Point(620, 165);
            this.TextBoxAGENT_SALEAgent_ProductName.Name = "TextBoxAGENT_SALEAgent_ProductName";
            this.TextBoxAGENT_SALEAgent_ProductName.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAGENT_SALEAgent_ProductName.TabIndex = 17;
            // 
            // Label86
            // 
            this.Label86.Location = new System.Drawing.Point(15, 198);
            this.Label86.Name = "Label86";
            this.Label86.AutoSize = true;
            this.Label86.TabIndex = 18;
            this.Label86.Text = "有效期限";
            // 
            // MaskedTextBoxAGENT_SALEAgent_Date
            // 
            this.MaskedTextBoxAGENT_SALEAgent_Date.Location = new System.Drawing.Point(145, 195);
            this.MaskedTextBoxAGENT_SALEAgent_Date.Name = "MaskedTextBoxAGENT_SALEAgent_Date";
            this.MaskedTextBoxAGENT_SALEAgent_Date.Size = new System.Drawing.Size(80, 22);
            this.MaskedTextBoxAGENT_SALEAgent_Date.Mask = "0000000";
            this.MaskedTextBoxAGENT_SALEAgent_Date.TabIndex = 19;
            this.MaskedTextBoxAGENT_SALEAgent_Date.TextChanged += new System.EventHandler(this.MaskedTextBoxAGENT_SALEAgent_Date_TextChanged);
            // 
            // DateTimePickerAGENT_SALEAgent_Date
            // 
            this.DateTimePickerAGENT_SALEAgent_Date.Location = new System.Drawing.Point(230, 195);
            this.DateTimePickerAGENT_SALEAgent_Date.Name = "DateTimePickerAGENT_SALEAgent_Date";
            this.DateTimePickerAGENT_SALEAgent_Date.Size = new System.Drawing.Size(200, 22);
            this.DateTimePickerAGENT_SALEAgent_Date.TabIndex = 20;
            // 
            // Label76
            // 
            this.Label76.Location = new System.Drawing.Point(15, 238);
            this.Label76.Name = "Label76";
            this.Label76.AutoSize = true;
            this.Label76.TabIndex = 21;
            this.Label76.Text = "系列型號";
            // 
            // TextBoxAgent_Serial
            // 
            this.TextBoxAgent_Serial.Location = new System.Drawing.Point(145, 235);
            this.TextBoxAgent_Serial.Name = "TextBoxAgent_Serial";
            this.TextBoxAgent_Serial.Size = new System.Drawing.Size(250, 22);
            this.TextBoxAgent_Serial.TabIndex = 22;
            // 
            // LabelAgent_UNID
            // 
            this.LabelAgent_UNID.Location = new System.Drawing.Point(420, 238);
            this.LabelAgent_UNID.Name = "LabelAgent_UNID";
            this.LabelAgent_UNID.AutoSize = true;
            this.LabelAgent_UNID.Visible = false;
            this.LabelAgent_UNID.TabIndex = 23;
            this.LabelAgent_UNID.Text = "";
            // 
            // ButtonAgent_SerialToTop
            // 
            this.ButtonAgent_SerialToTop.Location = new System.Drawing.Point(15, 267);
            this.ButtonAgent_SerialToTop.Name = "ButtonAgent_SerialToTop";
            this.ButtonAgent_SerialToTop.Size = new System.Drawing.Size(78, 26);
            this.ButtonAgent_SerialToTop.UseVisualStyleBackColor = true;
            this.ButtonAgent_SerialToTop.TabIndex = 24;
            this.ButtonAgent_SerialToTop.Text = "第一筆";
            this.ButtonAgent_SerialToTop.Click += new System.EventHandler(this.ButtonAgent_SerialToTop_Click);
            // 
            // ButtonAgent_SerialToPrevious
            // 
            this.ButtonAgent_SerialToPrevious.Location = new System.Drawing.Point(97, 267);
            this.ButtonAgent_SerialToPrevious.Name = "ButtonAgent_SerialToPrevious";
            this.ButtonAgent_SerialToPrevious.Size = new System.Drawing.Size(78, 26);
            this.ButtonAgent_SerialToPrevious.UseVisualStyleBackColor = true;
            this.ButtonAgent_SerialToPrevious.TabIndex = 25;
            this.ButtonAgent_SerialToPrevious.Text = "上一筆";
            this.ButtonAgent_SerialToPrevious.Click += new System.EventHandler(this.ButtonAgent_SerialToPrevious_Click);
            // 
            // ButtonAgent_SerialToNext
            // 
            this.ButtonAgent_SerialToNext.Location = new System.Drawing.Point(179, 267);
            this.ButtonAgent_SerialToNext.Name = "ButtonAgent_SerialToNext";
            this.ButtonAgent_SerialToNext.Size = new System.Drawing.Size(78, 26);
            this.ButtonAgent_SerialToNext.UseVisualStyleBackColor = true;
            this.ButtonAgent_SerialToNext.TabIndex = 26;
            this.ButtonAgent_SerialToNext.Text = "下一筆";
            this.ButtonAgent_SerialToNext.Click += new System.EventHandler(this.ButtonAgent_SerialToNext_Click);
            // 
            // ButtonAgent_SerialToBottom
            // 
            this.ButtonAgent_SerialToBottom.Location = new System.Drawing.Point(261, 267);
            this.ButtonAgent_SerialToBottom.Name = "ButtonAgent_SerialToBottom";
            this.ButtonAgent_SerialToBottom.Size = new System.Drawing.Size(78, 26);
            this.ButtonAgent_SerialToBottom.UseVisualStyleBackColor = true;
            this.ButtonAgent_SerialToBottom.TabIndex = 27;
            this.ButtonAgent_SerialToBottom.Text = "最末筆";
            this.ButtonAgent_SerialToBottom.Click += new System.EventHandler(this.ButtonAgent_SerialToBottom_Click);
            // 
            // ButtonAgent_SerialDoAdd
            // 
            this.ButtonAgent_SerialDoAdd.Location = new System.Drawing.Point(343, 267);
            this.ButtonAgent_SerialDoAdd.Name = "ButtonAgent_SerialDoAdd";
            this.ButtonAgent_SerialDoAdd.Size = new System.Drawing.Size(78, 26);
            this.ButtonAgent_SerialDoAdd.UseVisualStyleBackColor = true;
            this.ButtonAgent_SerialDoAdd.TabIndex = 28;
            this.ButtonAgent_SerialDoAdd.Text = "新增";
            this.ButtonAgent_SerialDoAdd.Click += new System.EventHandler(this.ButtonAgent_SerialDoAdd_Click);
            // 
            // ButtonAgent_SerialDoUpdate
            // 
            this.ButtonAgent_SerialDoUpdate.Location = new System.Drawing.Point(425, 267);
            this.ButtonAgent_SerialDoUpdate.Name = "ButtonAgent_SerialDoUpdate";
            this.ButtonAgent_SerialDoUpdate.Size = new System.Drawing.Size(78, 26);
            this.ButtonAgent_SerialDoUpdate.UseVisualStyleBackColor = true;
            this.ButtonAgent_SerialDoUpdate.TabIndex = 29;
            this.ButtonAgent_SerialDoUpdate.Text = "修改";
            this.ButtonAgent_SerialDoUpdate.Click += new System.EventHandler(this.ButtonAgent_SerialDoUpdate_Click);
            // 
            // ButtonAgent_SerialDoDelete
            // 
            this.ButtonAgent_SerialDoDelete.Location = new System.Drawing.Point(507, 267);
            this.ButtonAgent_SerialDoDelete.Name = "ButtonAgent_SerialDoDelete";
            this.ButtonAgent_SerialDoDelete.Size = new System.Drawing.Size(78, 26);
            this.ButtonAgent_SerialDoDelete.UseVisualStyleBackColor = true;
            this.ButtonAgent_SerialDoDelete.TabIndex = 30;
            this.ButtonAgent_SerialDoDelete.Text = "刪除";
            this.ButtonAgent_SerialDoDelete.Click += new System.EventHandler(this.ButtonAgent_SerialDoDelete_Click);
            // 
            // ButtonAgent_SerialDoDeleteAll
            // 
            this.ButtonAgent_SerialDoDeleteAll.Location = new System.Drawing.Point(589, 267);
            this.ButtonAgent_SerialDoDeleteAll.Name = "ButtonAgent_SerialDoDeleteAll";
            this.ButtonAgent_SerialDoDeleteAll.Size = new System.Drawing.Size(78, 26);
            this.ButtonAgent_SerialDoDeleteAll.UseVisualStyleBackColor = true;
            this.ButtonAgent_SerialDoDeleteAll.TabIndex = 31;
            this.ButtonAgent_SerialDoDeleteAll.Text = "全部刪除";
            this.ButtonAgent_SerialDoDeleteAll.Click += new System.EventHandler(this.ButtonAgent_SerialDoDeleteAll_Click);
            // 
            // DataGridViewAGENT_SERIAL
            // 
            this.DataGridViewAGENT_SERIAL.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.Agent_UNID,
            this.Agent_Serial});
            this.DataGridViewAGENT_SERIAL.Location = new System.Drawing.Point(15, 300);
            this.DataGridViewAGENT_SERIAL.Name = "DataGridViewAGENT_SERIAL";
            this.DataGridViewAGENT_SERIAL.Size = new System.Drawing.Size(940, 320);
            this.DataGridViewAGENT_SERIAL.AllowUserToAddRows = false;
            this.DataGridViewAGENT_SERIAL.AllowUserToDeleteRows = false;
            this.DataGridViewAGENT_SERIAL.AutoGenerateColumns = false;
            this.DataGridViewAGENT_SERIAL.ReadOnly = true;
            this.DataGridViewAGENT_SERIAL.MultiSelect = false;
            this.DataGridViewAGENT_SERIAL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DataGridViewAGENT_SERIAL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.DataGridViewAGENT_SERIAL.TabIndex = 32;
            this.DataGridViewAGENT_SERIAL.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.DataGridViewAGENT_SERIAL_CellClick);
            this.DataGridViewAGENT_SERIAL.RowHeaderMouseClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.DataGridViewAGENT_SERIAL_RowHeaderMouseClick);
            // 
            // Agent_UNID
            // 
            this.Agent_UNID.Name = "Agent_UNID";
            this.Agent_UNID.DataPropertyName = "Agent_UNID";
            this.Agent_UNID.HeaderText = "";
            this.Agent_UNID.Visible = false;
            this.Agent_UNID.ReadOnly = true;
            // 
            // Agent_Serial
            // 
            this.Agent_Serial.Name = "Agent_Serial";
            this.Agent_Serial.DataPropertyName = "Agent_Serial";
            this.Agent_Serial.HeaderText = "系列型號";
            this.Agent_Serial.Width = 400;
            this.Agent_Serial.ReadOnly = true;
            // 
            // MainForm
            // 
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(1000, 710);
            this.Controls.Add(this.MainTabControl);
            this.Controls.Add(this.MenuStrip1);
            this.MainMenuStrip = this.MenuStrip1;
            this.Name = "MainForm";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "商品驗證登錄申請書";
            this.Shown += new System.EventHandler(this.MainForm_Shown);
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewAttach_FileM)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewAttach_FileD)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewFACTORY_DATA)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewCCC_CODE)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewPROD_KIND)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewSERIAL_DATA)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewREPORT_DATA)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewCERT_DATA)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewTRANS_DATA_D)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewCASECHANGE_DATA)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DataGridViewAGENT_SERIAL)).EndInit();
            this.TabPageAGENT_SALE.ResumeLayout(false);
            this.TabPageAGENT_SALE.PerformLayout();
            this.TabPageAPPROVE_CASE.ResumeLayout(false);
            this.TabPageAPPROVE_CASE.PerformLayout();
            this.TabPageCASECHANGE_DATA.ResumeLayout(false);
            this.TabPageCASECHANGE_DATA.PerformLayout();
            this.TabPageTRANS_DATA_M.ResumeLayout(false);
            this.TabPageTRANS_DATA_M.PerformLayout();
            this.TabPageDESIGED_DATA.ResumeLayout(false);
            this.TabPageDESIGED_DATA.PerformLayout();
            this.TabPagePOSTPONE_CASE.ResumeLayout(false);
            this.TabPagePOSTPONE_CASE.PerformLayout();
            this.TabPageCERT_DATA.ResumeLayout(false);
            this.TabPageCERT_DATA.PerformLayout();
            this.TabPageREPORT_DATA.ResumeLayout(false);
            this.TabPageREPORT_DATA.PerformLayout();
            this.TabPageSERIAL_DATA.ResumeLayout(false);
            this.TabPageSERIAL_DATA.PerformLayout();
            this.TabPagePROD_KIND.ResumeLayout(false);
            this.TabPagePROD_KIND.PerformLayout();
            this.TabPageCCC_CODE.ResumeLayout(false);
            this.TabPageCCC_CODE.PerformLayout();
            this.PRODUCT_DATATabControl.ResumeLayout(false);
            this.TabPagePRODUCT_DATA.ResumeLayout(false);
            this.TabPagePRODUCT_DATA.PerformLayout();
            this.TabPageFACTORY_DATA.ResumeLayout(false);
            this.TabPageFACTORY_DATA.PerformLayout();
            this.APPLY_DATATabControl.ResumeLayout(false);
            this.TabPageAPPLY_DATA.ResumeLayout(false);
            this.TabPageAPPLY_DATA.PerformLayout();
            this.GroupBox2.ResumeLayout(false);
            this.GroupBox2.PerformLayout();
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            this.TabPageAPPLY_NO.ResumeLayout(false);
            this.TabPageAPPLY_NO.PerformLayout();
            this.GroupBoxModule.ResumeLayout(false);
            this.GroupBoxModule.PerformLayout();
            this.GroupBoxkind2.ResumeLayout(false);
            this.GroupBoxkind2.PerformLayout();
            this.TabPageAPPLY_KIND.ResumeLayout(false);
            this.TabPageAPPLY_KIND.PerformLayout();
            this.MainTabControl.ResumeLayout(false);
            this.MenuStrip1.ResumeLayout(false);
            this.MenuStrip1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.TBFPDBDataSet)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
