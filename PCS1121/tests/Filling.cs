/*
 * Builds complete applications by setting the form's own controls and pressing its add buttons, so
 * every value goes through the same handlers and checks as typed input. Fill first calls
 * ChooseKind, then fills the applicant and then the product block unless the kind is 5. After that
 * it fills only the page belonging to that kind. TempFile gives each test its own empty folder, so
 * saved files never collide.
 */
using System;
using System.IO;
using System.Windows.Forms;

namespace PCS1121.Tests
{
    /// <summary>Fills in an application of a kind through the form's own controls, as a person would.</summary>
    internal static class Filling
    {
        /// <summary>
        /// A new GUID in "N" form (32 hex digits, no hyphens) names a fresh folder on each call.
        /// Only the folder is created, so the returned file does not exist until something saves
        /// it.
        /// </summary>
        public static string TempFile(string name)
        {
            string folder = Path.Combine(Path.GetTempPath(), "pcs1121-tests-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(folder);
            return Path.Combine(folder, name);
        }

        /// <summary>Chooses the kind (1 to 10; 8 and 9 through the special-case check box).</summary>
        public static void ChooseKind(MainForm form, int kind)
        {
            form.MainTabControl.SelectedIndex = 0;
            // Kinds 1 and 8 keep the form's default choice, and every other kind first checks the
            // update button. Kind 2 is therefore the update button alone.
            if (kind != 1 && kind != 8)
                form.RadioButtonAPPLY_Update.Checked = true;
            // Kinds 3 to 7 and 10 map to their own buttons, while kinds 1, 2, 8 and 9 get null and
            // check no extra button. For example, kind 9 ends with update checked and
            // CheckBoxIsKind8 on.
            RadioButton radio = kind == 3 ? form.RadioButtonKind3 : kind == 4 ? form.RadioButtonKind4 : kind == 5 ? form.RadioButtonKind5
                : kind == 6 ? form.RadioButtonKind6 : kind == 7 ? form.RadioButtonKind7 : kind == 10 ? form.RadioButtonKind10 : null;
            if (radio != null)
                radio.Checked = true;
            if (kind == 8 || kind == 9)
                form.CheckBoxIsKind8.Checked = true;
            Ui.Pump();
        }

        /// <summary>Fills every field and list the kind saves and its checks require.</summary>
        public static void Fill(MainForm form, int kind)
        {
            ChooseKind(form, kind);
            form.ComboBoxTO_ORG.SelectedIndex = 1;
            form.TextBoxFACTVRE_CODE.Text = "F01";
            // Kind 9 gets a number starting with V, kinds 1 and 8 get none, and every other kind
            // gets a number starting with CI of the same 13-character length.
            form.TextBoxAPPLY_NO.Text = kind == 9 ? "V123456789012" : kind == 1 || kind == 8 ? "" : "CI12345678901";
            form.TextBoxAPPLY_DATACompanyID.Text = "12345678";
            form.TextBoxAPPLY_DATANameChinese.Text = "測試股份有限公司";
            form.TextBoxAPPLY_DATANameEnglish.Text = "Test Co., Ltd.";
            form.TextBoxAPPLY_DATAAddressChinese.Text = "臺北市中正區測試路1號";
            form.TextBoxAPPLY_DATANameOfManager.Text = "王大明";
            form.TextBoxAPPLY_DATAManagerEmail.Text = "boss@example.com";
            form.TextBoxAPPLY_DATANameOfContact.Text = "李小華";
            form.TextBoxAPPLY_DATATelOfContact.Text = "02-12345678";
            form.TextBoxAPPLY_DATAFaxOfContact.Text = "02-87654321";
            form.TextBoxAPPLY_DATAEmail.Text = "contact@example.com";
            form.TextBoxAgent_NameChinese.Text = "代理公司";
            // Kind 5 leaves the module, factory and product data untouched, so those lists stay
            // empty. Every other kind fills one factory, the product, one series, one report and
            // one certificate.
            if (kind != 5)
            {
                form.RadioButtonModule2.Checked = true;
                AddFactory(form, "第一工廠", "TW");
                form.TextBoxPRODUCT_DATACName.Text = "個人電腦";
                form.TextBoxPRODUCT_DATAEName.Text = "Personal computer";
                form.TextBoxPRODUCT_DATAType.Text = "PC-100";
                form.TextBoxPre_Audit.Text = "P001";
                // Kinds 8 and 9 list a product kind in place of a CCC code. The others add an
                // 11-digit code, which the code list shows in dotted form.
                if (kind == 8 || kind == 9)
                {
                    form.ComboBoxPROD_Kind.SelectedValue = "01";
                    Ui.Click(form.ButtonPRODUCT_DATA_PROD_KINDDoAdd);
                }
                else
                {
                    form.TextBoxCCC_Code.Text = "84713000001";
                    Ui.Click(form.ButtonPRODUCT_DATA_CCC_CODEDoAdd);
                }
                form.TextBoxSERIAL_S.Text = "PC-100A";
                Ui.Click(form.ButtonSERIAL_DATADoAdd);
                form.ComboBoxREPORT_L.SelectedValue = "SL01";
                form.TextBoxREPORT_R.Text = "R-0001";
                Ui.Click(form.ButtonREPORT_DATADoAdd);
                form.ComboBoxCERT_T.SelectedValue = "1";
                form.TextBoxCERT_N.Text = "C-0001";
                // Dates are typed as a three-digit year counted from 1911, followed by month and
                // day.
                form.MaskedTextBoxCERT_D.Text = "1130101";
                form.MaskedTextBoxCERT_E.Text = "1161231";
                Ui.Click(form.ButtonCERT_DATADoAdd);
            }
            // Each block below fills only the page its kind adds, with the fields that kind's save
            // requires.
            if (kind == 3)
                form.TextBoxPostponeRsp.Text = "證書到期延展";
            if (kind == 4)
            {
                form.TextBoxDESIGED_DATACompanyUID.Text = "87654321";
                form.TextBoxDESIGED_DATANameChinese.Text = "被授權公司";
                form.TextBoxDESIGED_DATAAddressChinese.Text = "新北市板橋區授權路2號";
                form.TextBoxDESIGED_DATANameOfManager.Text = "陳負責";
                form.TextBoxDESIGED_DATANameOfContact.Text = "林聯絡";
                form.TextBoxDESIGED_DATATelOfContact.Text = "02-22222222";
                form.TextBoxDESIGED_DATAFaxOfContact.Text = "02-33333333";
                form.TextBoxDESIGED_DATAEmail.Text = "licensee@example.com";
                form.TextBoxDESIGED_DATAProductName.Text = "個人電腦";
                form.MaskedTextBoxDESIGED_DATACertDate.Text = "1120315";
            }
            if (kind == 5)
            {
                form.TextBoxTRANS_DATA_MApplyNo.Text = "A0001";
                form.TextBoxTRANS_DATA_MCompanyUID.Text = "11223344";
                form.TextBoxTRANS_DATA_MNameChinese.Text = "轉換公司";
                form.TextBoxTRANS_DATA_MAddressChinese.Text = "桃園市轉換路3號";
                form.TextBoxTRANS_DATA_MNameOfManager.Text = "張負責";
                form.TextBoxTRANS_DATA_MNameOfContact.Text = "趙聯絡";
                form.TextBoxTRANS_DATA_MTelOfContact.Text = "03-1234567";
                form.TextBoxTRANS_DATA_MFaxOfContact.Text = "03-7654321";
                form.TextBoxTRANS_DATA_MMail.Text = "trans@example.com";
                // The original certificate number has 14 characters, which the transfer add
                // requires.
                form.TextBoxTRANS_N.Text = "CI123456789012";
                Ui.Click(form.ButtonTRANS_DATADoAdd);
            }
            if (kind == 6)
            {
                form.TextBoxCASECHANGE_DATAContact.Text = "周聯絡";
                form.TextBoxCASECHANGE_DATAContactTel.Text = "04-1234567";
                form.TextBoxCASECHANGE_DATAContactFax.Text = "04-7654321";
                form.ComboBoxCASECHANGE_C.SelectedValue = "02";
                form.TextBoxCASECHANGE_B.Text = "舊地址";
                Ui.Click(form.ButtonCASECHANGE_DATADoAdd);
            }
            if (kind == 7)
            {
                form.TextBoxAPPROVE_CASEApprvRsp.Text = "核准理由";
                form.TextBoxAPPROVE_CASEAContact.Text = "吳聯絡";
                form.TextBoxAPPROVE_CASEAContactTel.Text = "05-1234567";
                form.TextBoxAPPROVE_CASEAFax.Text = "05-7654321";
            }
            if (kind == 10)
            {
                form.TextBoxAGENT_SALEAgent_ApplyNo.Text = "CI99999999999";
                form.TextBoxAGENT_SALEAgent_NameChinese.Text = "銷售公司";
                form.TextBoxAGENT_SALEAgent_AddressChinese.Text = "高雄市銷售路4號";
                form.TextBoxAGENT_SALEAgent_CompanyID.Text = "55667788";
                form.TextBoxAGENT_SALEAgent_NameOfManager.Text = "鄭負責";
                form.TextBoxAGENT_SALEAgent_NameOfContact.Text = "孫聯絡";
                form.TextBoxAGENT_SALEAgent_Email.Text = "agent@example.com";
                form.TextBoxAGENT_SALEAgent_TelOfContact.Text = "07-1234567";
                form.TextBoxAGENT_SALEAgent_ProductName.Text = "品牌A";
                form.MaskedTextBoxAGENT_SALEAgent_Date.Text = "1151231";
                form.TextBoxAgent_Serial.Text = "S-01";
                // The series goes through its add button, so it becomes a row of the agent series
                // list and not just text left in the box.
                Ui.Click(form.ButtonAgent_SerialDoAdd);
            }
        }

        /// <summary>
        /// Fills the country first and then ID, name and address before the add. Callers check
        /// RadioButtonModule2 beforehand, because under module 3 the add also demands certificate
        /// and issuer fields.
        /// </summary>
        public static void AddFactory(MainForm form, string name, string country)
        {
            form.ComboBoxFACTORY_DATA_FACTORY_D1.SelectedValue = country;
            form.TextBoxFACTORY_DATA_FACTORY_U1.Text = "12345678";
            form.TextBoxFACTORY_DATA_FACTORY_N1.Text = name;
            form.TextBoxFACTORY_DATA_FACTORY_A1.Text = "新竹市工廠路5號";
            Ui.Click(form.ButtonFACTORY_DATADoAdd);
        }
    }
}
