/*
 * Validates the MainForm application, with one check method per data section. Each method returns
 * true when its section passes or does not apply. The field strAPPLY_KIND decides which checks
 * apply: most methods return true at once for kinds they do not cover, so each can be called
 * whatever the kind. On the first rule that fails, a method shows a warning box whose caption and
 * text are the same message, selects tab pages from the outer MainTabControl inward to the page
 * holding the input, focuses that input and returns false. isIDNO supplies the letter-and-checksum
 * test used for the licensee identifier when RadioButtonKind4 is checked.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Windows.Forms;

namespace PCS1121
{
    public partial class MainForm : System.Windows.Forms.Form
    {
        /// <summary>
        /// Passes at once for kind "5". Otherwise it requires at least one factory row. When
        /// RadioButtonModule3 or RadioButtonModule4 is checked and some factory row has a FACTORY_S
        /// other than 'TW', it also requires the applicant's English name and then the product's
        /// English name.
        /// </summary>
        private bool VerifyFACTORY_DATA()
        {
            if (strAPPLY_KIND.Equals("5"))
                return true;
            // An empty factory table fails before any module-dependent rule is looked at, and
            // focus goes to the first factory input so a row can be entered.
            if ((!(myFACTORY_DATA.FACTORY_DATATable.Rows.Count > 0)))
            {
                MessageBox.Show("申請資料項目:生產廠場最少一筆", "申請資料項目:生產廠場最少一筆", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                // The outer tab is selected before the nested one and before Focus, so the target
                // control sits on visible pages when it receives focus.
                MainTabControl.SelectedTab = TabPageAPPLY_DATA;
                APPLY_DATATabControl.SelectedTab = TabPageFACTORY_DATA;
                TextBoxFACTORY_DATA_FACTORY_N1.Focus();
                return false;
            }
            if ((RadioButtonModule3.Checked || RadioButtonModule4.Checked))
            {
                // DataTable.Select with this filter returns the rows whose FACTORY_S is not 'TW'.
                // One such row is enough to make both English names required; if every row is
                // 'TW', neither is needed.
                DataRow[] dr = myFACTORY_DATA.FACTORY_DATATable.Select("FACTORY_S <> \'TW\'");
                if (((dr != null)
                            && (dr.Length > 0)))
                {
                    if ((TextBoxAPPLY_DATANameEnglish.Text.Trim().Length <= 0))
                    {
                        MessageBox.Show("申請人項目:公司或營業所名稱(英)必填", "申請人項目:公司或營業所名稱(英)必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                        // The applicant's English name is on TabPageAPPLY_NO, a top-level page, so
                        // only the main tab control is switched here.
                        MainTabControl.SelectedTab = TabPageAPPLY_NO;
                        TextBoxAPPLY_DATANameEnglish.Focus();
                        return false;
                    }
                    if ((TextBoxPRODUCT_DATAEName.Text.Trim().Length <= 0))
                    {
                        MessageBox.Show("申請資料項目:英文名稱必填", "申請資料項目:英文名稱必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                        MainTabControl.SelectedTab = TabPageAPPLY_DATA;
                        APPLY_DATATabControl.SelectedTab = TabPagePRODUCT_DATA;
                        TextBoxPRODUCT_DATAEName.Focus();
                        return false;
                    }
                }
            }
            // Reaching here means no module 3 or 4 selection, every factory row is 'TW', or both
            // English names are filled.
            return true;
        }

        /// <summary>
        /// Skipped for kind "5". It requires the Chinese name, then the main type, then limits the
        /// main type's size. Because of this order, an empty type reports the required-field
        /// message rather than the size message.
        /// </summary>
        private bool VerifyPRODUCT_DATA()
        {
            if (strAPPLY_KIND.Equals("5"))
                return true;
            if ((TextBoxPRODUCT_DATACName.Text.Trim().Length <= 0))
            {
                MessageBox.Show("申請資料項目:中文名稱必填", "申請資料項目:中文名稱必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageAPPLY_DATA;
                APPLY_DATATabControl.SelectedTab = TabPagePRODUCT_DATA;
                TextBoxPRODUCT_DATACName.Focus();
                return false;
            }
            if ((TextBoxPRODUCT_DATAType.Text.Trim().Length <= 0))
            {
                MessageBox.Show("申請資料項目:主型式必填", "申請資料項目:主型式必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageAPPLY_DATA;
                APPLY_DATATabControl.SelectedTab = TabPagePRODUCT_DATA;
                TextBoxPRODUCT_DATAType.Focus();
                return false;
            }
            // Size is measured in bytes of Encoding.Default, not in characters, so a character
            // that encodes to several bytes counts several times. A trimmed value of 254 bytes
            // passes; 255 or more fails.
            if ((System.Text.Encoding.Default.GetBytes(TextBoxPRODUCT_DATAType.Text.Trim()).Length >= 255))
            {

                MessageBox.Show("申請資料項目:主型式字數超過限制", "申請資料項目:主型式字數超過限制", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageAPPLY_DATA;
                APPLY_DATATabControl.SelectedTab = TabPagePRODUCT_DATA;
                TextBoxPRODUCT_DATAType.Focus();

                return false;
            }

            return true;
        }
        /// <summary>
        /// Kinds "5", "8" and "9" need no commodity code row. Every other kind needs at least one
        /// row in the code table held by myPRODUCT_DATA.thisCCC_CODE.
        /// </summary>
        private bool VerifyCCC_CODE()
        {
            if ((strAPPLY_KIND.Equals("5")
                        || ((strAPPLY_KIND.Equals("8")
                        || strAPPLY_KIND.Equals("9")))))
                return true;
            if ((!(myPRODUCT_DATA.thisCCC_CODE.CCC_CodeTable.Rows.Count > 0)))
            {
                MessageBox.Show("申請資料項目:商品號列最少一筆", "申請資料項目:商品號列最少一筆", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                // Three tab levels are switched, outer to inner, to reach the code page nested
                // inside the product page.
                MainTabControl.SelectedTab = TabPageAPPLY_DATA;
                APPLY_DATATabControl.SelectedTab = TabPagePRODUCT_DATA;
                PRODUCT_DATATabControl.SelectedTab = TabPageCCC_CODE;
                TextBoxCCC_Code.Focus();
                return false;
            }
            return true;
        }

        /// <summary>
        /// Only kinds "2" and "9" need series data, and for them the series table must hold at
        /// least one row. Kind "9" therefore needs series rows and product class rows but no
        /// commodity code row.
        /// </summary>
        private bool VerifySERIAL_DATA()
        {
            if ((!(strAPPLY_KIND.Equals("2")
                        || strAPPLY_KIND.Equals("9"))))
                return true;
            if ((!(myPRODUCT_DATA.thisSERIAL_DATA.SERIAL_DATATable.Rows.Count > 0)))
            {
                MessageBox.Show("申請資料項目:系列型號最少一筆", "申請資料項目:系列型號最少一筆", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageAPPLY_DATA;
                APPLY_DATATabControl.SelectedTab = TabPagePRODUCT_DATA;
                PRODUCT_DATATabControl.SelectedTab = TabPageSERIAL_DATA;
                TextBoxSERIAL_S.Focus();
                return false;
            }
            return true;
        }
        /// <summary>
        /// Only kind "3" is checked: the postponement reason must be non-blank after trimming, so a
        /// box holding only spaces fails.
        /// </summary>
        private bool VerifyPostponeRsp()
        {
            if ((!strAPPLY_KIND.Equals("3")))
                return true;
            if ((TextBoxPostponeRsp.Text.Trim().Length <= 0))
            {
                MessageBox.Show("延展原因:延展原因必填", "延展原因:延展原因必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPagePOSTPONE_CASE;
                TextBoxPostponeRsp.Focus();
                return false;
            }
            return true;
        }

        /// <summary>
        /// Applies only to kind "4". It checks the licensee identifier first (present, at least 8
        /// characters, then format) and then eight further required fields in a fixed order. Only
        /// the first failure is reported, so the user fixes one field per attempt.
        /// </summary>
        private bool VerifyDESIGED_DATA()
        {
            if ((!strAPPLY_KIND.Equals("4")))
                return true;
            if ((TextBoxDESIGED_DATACompanyUID.Text.Trim().Length <= 0))
            {
                MessageBox.Show("被授權人資料:統一編號必填", "被授權人資料:統一編號必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                TextBoxDESIGED_DATACompanyUID.Focus();
                return false;
            }
            // Length is counted after Trim, so seven characters fail here even with surrounding
            // spaces. An empty value never reaches this test because the check above returns
            // first.
            if ((TextBoxDESIGED_DATACompanyUID.Text.Trim().Length < 8))
            {
                MessageBox.Show("被授權人資料:統一編號最少8碼", "被授權人資料:統一編號最少8碼", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                TextBoxDESIGED_DATACompanyUID.Focus();
                return false;
            }
            // With RadioButtonKind4 checked, the identifier is accepted if either isIDNO passes or
            // the text is all digits. Otherwise only the all-digits form is accepted, so eight
            // digits pass in both branches.
            if (RadioButtonKind4.Checked)
            {
                // isIDNO takes no argument and reads the same text box itself. The pattern needs
                // one or more characters, each 0 to 9.
                if ((!isIDNO() && !System.Text.RegularExpressions.Regex.IsMatch(TextBoxDESIGED_DATACompanyUID.Text, "^[0-9]+$")))
                {
                    MessageBox.Show("被授權人資料:統一編號格式有誤", "被授權人資料:統一編號格式有誤", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                    TextBoxDESIGED_DATACompanyUID.Focus();
                    return false;
                }
            }
            else
            {
                if ((!System.Text.RegularExpressions.Regex.IsMatch(TextBoxDESIGED_DATACompanyUID.Text, "^[0-9]+$")))
                {
                    MessageBox.Show("被授權人資料:統一編號格式有誤", "被授權人資料:統一編號格式有誤", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                    TextBoxDESIGED_DATACompanyUID.Focus();
                    return false;
                }
            }
            if ((TextBoxDESIGED_DATANameChinese.Text.Trim().Length <= 0))
            {
                MessageBox.Show("被授權人資料:公司或營業所名稱必填", "被授權人資料:公司或營業所名稱必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                TextBoxDESIGED_DATANameChinese.Focus();
                return false;
            }
            if ((TextBoxDESIGED_DATAAddressChinese.Text.Trim().Length <= 0))
            {
                MessageBox.Show("被授權人資料:公司或營業所地址必填", "被授權人資料:公司或營業所地址必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                TextBoxDESIGED_DATAAddressChinese.Focus();
                return false;
            }
            if ((TextBoxDESIGED_DATANameOfManager.Text.Trim().Length <= 0))
            {
                MessageBox.Show("被授權人資料:負責人必填", "被授權人資料:負責人必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                TextBoxDESIGED_DATANameOfManager.Focus();
                return false;
            }
            if ((TextBoxDESIGED_DATATelOfContact.Text.Trim().Length <= 0))
            {
                MessageBox.Show("被授權人資料:聯絡電話必填", "被授權人資料:聯絡電話必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                TextBoxDESIGED_DATATelOfContact.Focus();
                return false;
            }
            if ((TextBoxDESIGED_DATANameOfContact.Text.Trim().Length <= 0))
            {
                MessageBox.Show("被授權人資料:聯絡人必填", "被授權人資料:聯絡人必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                TextBoxDESIGED_DATANameOfContact.Focus();
                return false;
            }
            if ((TextBoxDESIGED_DATAFaxOfContact.Text.Trim().Length <= 0))
            {
                MessageBox.Show("被授權人資料:傳真號碼必填", "被授權人資料:傳真號碼必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                TextBoxDESIGED_DATAFaxOfContact.Focus();
                return false;
            }
            if ((TextBoxDESIGED_DATAEmail.Text.Trim().Length <= 0))
            {
                MessageBox.Show("被授權人資料:電子郵件必填", "被授權人資料:電子郵件必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                TextBoxDESIGED_DATAEmail.Focus();
                return false;
            }
            if ((TextBoxDESIGED_DATAProductName.Text.Trim().Length <= 0))
            {
                MessageBox.Show("被授權人資料:商品名稱必填", "被授權人資料:商品名稱必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                TextBoxDESIGED_DATAProductName.Focus();
                return false;
            }
            if ((MaskedTextBoxDESIGED_DATACertDate.Text.Trim().Length <= 0))
            {
                MessageBox.Show("被授權人資料:授權範圍必填", "被授權人資料:授權範圍必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageDESIGED_DATA;
                DateTimePickerDESIGED_DATACertDate.Focus();
                return false;
            }
            return true;
        }
        /// <summary>
        /// Applies only to kind "5", the kind for which the factory, product and code checks return
        /// true at once. The company identifier must be present, at least 8 characters and all
        /// digits, with no isIDNO alternative here. Seven contact fields are then required, and
        /// finally the original-certificate table held by myTRANS_DATA_M.thisTRANS_DATA_D must have
        /// a row.
        /// </summary>
        private bool VerifyTRANS_DATA_M()
        {
            if ((!strAPPLY_KIND.Equals("5")))
                return true;
            if ((TextBoxTRANS_DATA_MCompanyUID.Text.Trim().Length <= 0))
            {
                MessageBox.Show("證書轉換資料:統一編號必填", "證書轉換資料:統一編號必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageTRANS_DATA_M;
                TextBoxTRANS_DATA_MCompanyUID.Focus();
                return false;
            }
            if ((TextBoxTRANS_DATA_MCompanyUID.Text.Trim().Length < 8))
            {
                MessageBox.Show("證書轉換資料:統一編號最少8碼", "證書轉換資料:統一編號最少8碼", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageTRANS_DATA_M;
                TextBoxTRANS_DATA_MCompanyUID.Focus();
                return false;
            }
            if ((!System.Text.RegularExpressions.Regex.IsMatch(TextBoxTRANS_DATA_MCompanyUID.Text, "^[0-9]+$")))
            {
                MessageBox.Show("證書轉換資料:統一編號格式有誤", "證書轉換資料:統一編號格式有誤", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageTRANS_DATA_M;
                TextBoxTRANS_DATA_MCompanyUID.Focus();
                return false;
            }
            if ((TextBoxTRANS_DATA_MNameChinese.Text.Trim().Length <= 0))
            {
                MessageBox.Show("證書轉換資料:名稱必填", "證書轉換資料:名稱必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageTRANS_DATA_M;
                TextBoxTRANS_DATA_MNameChinese.Focus();
                return false;
            }
            if ((TextBoxTRANS_DATA_MAddressChinese.Text.Trim().Length <= 0))
            {
                MessageBox.Show("證書轉換資料:地址必填", "證書轉換資料:地址必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageTRANS_DATA_M;
                TextBoxTRANS_DATA_MAddressChinese.Focus();
                return false;
            }
            if ((TextBoxTRANS_DATA_MNameOfManager.Text.Trim().Length <= 0))
            {
                MessageBox.Show("證書轉換資料:負責人必填", "證書轉換資料:負責人必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageTRANS_DATA_M;
                TextBoxTRANS_DATA_MNameOfManager.Focus();
                return false;
            }
            if ((TextBoxTRANS_DATA_MTelOfContact.Text.Trim().Length <= 0))
            {
                MessageBox.Show("證書轉換資料:聯絡電話必填", "證書轉換資料:聯絡電話必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageTRANS_DATA_M;
                TextBoxTRANS_DATA_MTelOfContact.Focus();
                return false;
            }
            if ((TextBoxTRANS_DATA_MNameOfContact.Text.Trim().Length <= 0))
            {
                MessageBox.Show("證書轉換資料:名稱必填", "證書轉換資料:名稱必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageTRANS_DATA_M;
                TextBoxTRANS_DATA_MNameOfContact.Focus();
                return false;
            }
            if ((TextBoxTRANS_DATA_MFaxOfContact.Text.Trim().Length <= 0))
            {
                MessageBox.Show("證書轉換資料:傳真號碼必填", "證書轉換資料:傳真號碼必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageTRANS_DATA_M;
                TextBoxTRANS_DATA_MFaxOfContact.Focus();
                return false;
            }
            if ((TextBoxTRANS_DATA_MMail.Text.Trim().Length <= 0))
            {
                MessageBox.Show("證書轉換資料:電子郵件必填", "證書轉換資料:電子郵件必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageTRANS_DATA_M;
                TextBoxTRANS_DATA_MMail.Focus();
                return false;
            }
            // The row count is checked last, so every header field must pass before an empty
            // certificate list is reported. Focus goes to the input used to enter a certificate
            // number.
            if ((!(myTRANS_DATA_M.thisTRANS_DATA_D.TRANS_DATATable.Rows.Count > 0)))
            {
                MessageBox.Show("證書轉換資料:原證書號碼最少一筆", "證書轉換資料:原證書號碼最少一筆", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageTRANS_DATA_M;
                TextBoxTRANS_N.Focus();
                return false;
            }
            return true;
        }

        /// <summary>
        /// Returns true when the trimmed identifier has a letter A to Z in either case, followed by
        /// nine digits whose first is 1 or 2, and a weighted checksum divisible by 10. Only the
        /// first ten characters are examined, so longer text can pass if those ten do.
        /// </summary>
        public bool isIDNO()
        {
            string strIdno = TextBoxDESIGED_DATACompanyUID.Text.Trim();
            string strHeadword = "ABCDEFGHIJKLMNOPQRSTUVWXYZ";
            // Indexed by the letter's 1-based position minus one. Each entry is a two-digit number
            // whose two digits are weighted separately below.
            object[] aryCheckNum = new object[] {10, 11, 12, 13, 14, 15, 16, 17, 34, 18, 19, 20, 21, 22, 35, 23, 24, 25, 26, 27, 28, 29, 32, 30, 31, 33};
            // Indexes 0 and 1 weight the two digits of the letter's table value. Indexes 2 to 10
            // weight the identifier characters at the same 1-based positions, so entry i pairs
            // with character i.
            object[] aryW2 = new object[] {1, 9, 8, 7, 6, 5, 4, 3, 2, 1, 1};
            // Uppercasing lets a lowercase first letter map to the same position in strHeadword.
            string s = Strings.UCase(Strings.Left(strIdno, 1));
            // headword position
            byte intHeadwordPos = (byte)Strings.InStr(strHeadword, s, CompareMethod.Binary);
            //不是有效的身分證字號
            if ((intHeadwordPos == 0))
            {
                // The first character must be a letter from A to Z, and its 1-based position in
                // strHeadword is used as the table index below. A position of at most 26 always
                // fits the byte.
                return false;
            }
            // This length test also guards the digit loop, because Mid past the end yields an
            // empty string and Asc of an empty string throws. Empty text also ends here: InStr
            // returns 1 for an empty search string, so such text gets past the letter test.
            if ((Strings.Len(strIdno) < 10))
            {
                return false;
            }
            int i;
            // 數字檢查
            for (i = 2; (i <= 10); i++)
            {
                // Character codes 48 to 57 are the ASCII digits 0 to 9, and positions 2 through 10
                // must all be digits.
                if ((!((Strings.Asc(Strings.Mid(strIdno, i, 1)) >= 48)
                            && (Strings.Asc(Strings.Mid(strIdno, i, 1)) <= 57))))
                {
                    return false;
                }
            }
            // The character right after the letter is limited to 1 or 2.
            if ((!((Strings.Mid(strIdno, 2, 1) == "1")
                        || (Strings.Mid(strIdno, 2, 1) == "2"))))
            {
                return false;
            }
            // Splits the table value into its tens digit and its units digit. For A, position 1
            // selects 10, giving 1 and 0.
            int intCheckValue1 = (Conversions.ToInteger(Strings.Mid(Conversions.ToString(aryCheckNum[intHeadwordPos - 1]), 1, 1)));
            int intCheckValue2 = (Conversions.ToInteger(Strings.Mid(Conversions.ToString(aryCheckNum[intHeadwordPos - 1]), 2, 1)));
            // Starts the sum with the tens digit times 1 plus the units digit times 9. For A that
            // is 1*1 + 0*9 = 1.
            int intResult = (Conversions.ToInteger(Operators.AddObject(Operators.MultiplyObject(intCheckValue1, aryW2[0]), Operators.MultiplyObject(intCheckValue2, aryW2[1]))));
            // calculate
            for (i = 2; (i <= 10); i++)
            {
                // The late-bound VB operators convert each one-character digit string to a number
                // before multiplying it by its weight. Digits at positions 2 to 10 thus add with
                // weights 8, 7, 6, 5, 4, 3, 2, 1, 1, and the final digit at weight 1 is the one
                // that can bring the sum to a multiple of 10.
                intResult = (Conversions.ToInteger(Operators.AddObject(intResult, Operators.MultiplyObject(Strings.Mid(strIdno, i, 1), aryW2[i]))));
            }
            // For example, a start of 1 plus a weighted digit sum of 39 gives 40, which passes; a
            // total of 41 fails.
            if (((intResult % 10) == 0))
            {
                return true;
            }
            else
            {
                return false;
            }
        }

        /// <summary>
        /// Only kind "6" is checked: at least one change row must exist in myCASECHANGE_DATA's
        /// table, and focus goes to the input used to add a change item.
        /// </summary>
        private bool VerifyCASECHANGE_DATA()
        {
            if ((!strAPPLY_KIND.Equals("6")))
                return true;
            if ((!(myCASECHANGE_DATA.CASECHANGE_DATATable.Rows.Count > 0)))
            {
                MessageBox.Show("證書變更資料:變更項目最少一筆", "證書變更資料:變更項目最少一筆", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageCASECHANGE_DATA;
                TextBoxCASECHANGE_B.Focus();
                return false;
            }
            return true;
        }

        /// <summary>
        /// Only kind "7" is checked: the approval reason, contact person and contact phone are
        /// required in that order, each judged after Trim.
        /// </summary>
        private bool VerifyAPPROVE_CASE()
        {
            if ((!strAPPLY_KIND.Equals("7")))
                return true;
            if ((TextBoxAPPROVE_CASEApprvRsp.Text.Trim().Length <= 0))
            {
                MessageBox.Show("核備案資料:核備原因必填", "核備案資料:核備原因必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageAPPROVE_CASE;
                TextBoxAPPROVE_CASEApprvRsp.Focus();
                return false;
            }
            if ((TextBoxAPPROVE_CASEAContact.Text.Trim().Length <= 0))
            {
                MessageBox.Show("核備案資料:聯絡人必填", "核備案資料:聯絡人必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageAPPROVE_CASE;
                TextBoxAPPROVE_CASEAContact.Focus();
                return false;
            }
            if ((TextBoxAPPROVE_CASEAContactTel.Text.Trim().Length <= 0))
            {
                MessageBox.Show("核備案資料:聯絡電話必填", "核備案資料:聯絡電話必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageAPPROVE_CASE;
                TextBoxAPPROVE_CASEAContactTel.Focus();
                return false;
            }
            return true;
        }

        /// <summary>
        /// Kinds "8" and "9" need at least one product class row, and these two kinds are also
        /// exempt from the commodity code rule in VerifyCCC_CODE. Focus goes to the class combo
        /// box, two tab levels below the main tab.
        /// </summary>
        private bool VerifyPROD_KIND()
        {
            if ((!(strAPPLY_KIND.Equals("8")
                        || strAPPLY_KIND.Equals("9"))))
                return true;
            if ((!(myPRODUCT_DATA.thisPROD_KIND.PROD_KINDTable.Rows.Count > 0)))
            {
                MessageBox.Show("申請資料項目:商品分類號列最少一筆", "申請資料項目:商品分類號列最少一筆", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                MainTabControl.SelectedTab = TabPageAPPLY_DATA;
                APPLY_DATATabControl.SelectedTab = TabPagePRODUCT_DATA;
                PRODUCT_DATATabControl.SelectedTab = TabPagePROD_KIND;
                ComboBoxPROD_Kind.Focus();
                return false;
            }
            return true;
        }
    }
}
