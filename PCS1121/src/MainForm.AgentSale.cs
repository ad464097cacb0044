/*
 * Checks the agent-sale tab's fields, but only when strAPPLY_KIND equals "10"; any other value
 * passes at once. The checks run in a fixed order and stop at the first failure, which shows a
 * warning, switches MainTabControl to TabPageAGENT_SALE, focuses the field at fault and returns
 * false. The user therefore sees one problem at a time. A true result means every check passed.
 */
using System;
using System.Windows.Forms;


namespace PCS1121
{
	public partial class MainForm : System.Windows.Forms.Form
	{
		/// <summary>
		/// 驗證 AGENT_SALEAgent區
		/// </summary>

		private bool VerifyAGENT_SALE()
		{
			// 驗證 AGENT_SALE (Start)
			if (!strAPPLY_KIND.Equals("10"))
				return true;
			// Each presence check trims first, so a field holding only spaces counts as empty and
			// fails here.
			if (string.IsNullOrEmpty(TextBoxAGENT_SALEAgent_NameChinese.Text.Trim())) {
				MessageBox.Show("以他人名義銷售:營業所名稱必填", "以他人名義銷售:營業所名稱必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAGENT_SALE;
				TextBoxAGENT_SALEAgent_NameChinese.Focus();
				return false;
			}
			if (string.IsNullOrEmpty(TextBoxAGENT_SALEAgent_AddressChinese.Text.Trim())) {
				MessageBox.Show("以他人名義銷售:地址必填", "以他人名義銷售:地址必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAGENT_SALE;
				TextBoxAGENT_SALEAgent_AddressChinese.Focus();
				return false;
			}
			if (string.IsNullOrEmpty(TextBoxAGENT_SALEAgent_CompanyID.Text.Trim())) {
				MessageBox.Show("以他人名義銷售:統一編號必填", "以他人名義銷售:統一編號必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAGENT_SALE;
				TextBoxAGENT_SALEAgent_CompanyID.Focus();
				return false;
			}
			// The length is measured on trimmed text, and there is no upper limit: "1234567" fails
			// and "12345678" passes. Because this check runs before the format check, a short
			// entry such as "12AB" gets the length warning, not the format warning.
			if (TextBoxAGENT_SALEAgent_CompanyID.Text.Trim().Length < 8) {
				MessageBox.Show("以他人名義銷售:統一編號最少8碼", "以他人名義銷售:統一編號最少8碼", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAGENT_SALE;
				TextBoxAGENT_SALEAgent_CompanyID.Focus();
				return false;
			}
			// The untrimmed text must be digits only; a sign, decimal point or space is a format error.
			if (!System.Text.RegularExpressions.Regex.IsMatch(TextBoxAGENT_SALEAgent_CompanyID.Text, "^[0-9]+$")) {
				// A failing regex match, for example on "1234567A", stops validation here with the
				// format warning.
				MessageBox.Show("以他人名義銷售:統一編號格式有誤", "以他人名義銷售:統一編號格式有誤", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAGENT_SALE;
				TextBoxAGENT_SALEAgent_CompanyID.Focus();
				return false;
			}
			if (string.IsNullOrEmpty(TextBoxAGENT_SALEAgent_NameOfManager.Text.Trim())) {
				MessageBox.Show("以他人名義銷售:負責人必填", "以他人名義銷售:負責人必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAGENT_SALE;
				TextBoxAGENT_SALEAgent_NameOfManager.Focus();
				return false;
			}
			if (string.IsNullOrEmpty(TextBoxAGENT_SALEAgent_NameOfContact.Text.Trim())) {
				MessageBox.Show("以他人名義銷售:聯絡人必填", "以他人名義銷售:聯絡人必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAGENT_SALE;
				TextBoxAGENT_SALEAgent_NameOfContact.Focus();
				return false;
			}
			if (string.IsNullOrEmpty(TextBoxAGENT_SALEAgent_Email.Text.Trim())) {
				MessageBox.Show("以他人名義銷售:電子郵件必填", "以他人名義銷售:電子郵件必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAGENT_SALE;
				TextBoxAGENT_SALEAgent_Email.Focus();
				return false;
			}
			if (string.IsNullOrEmpty(TextBoxAGENT_SALEAgent_TelOfContact.Text.Trim())) {
				MessageBox.Show("以他人名義銷售:聯絡電話必填", "以他人名義銷售:聯絡電話必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAGENT_SALE;
				TextBoxAGENT_SALEAgent_TelOfContact.Focus();
				return false;
			}
			if (string.IsNullOrEmpty(TextBoxAGENT_SALEAgent_ProductName.Text.Trim())) {
				MessageBox.Show("以他人名義銷售:產品品牌必填", "以他人名義銷售:產品品牌必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAGENT_SALE;
				TextBoxAGENT_SALEAgent_ProductName.Focus();
				return false;
			}
			// The check reads the masked text box, but focus goes to
			// DateTimePickerAGENT_SALEAgent_Date, not to the control that was checked.
			if (string.IsNullOrEmpty(MaskedTextBoxAGENT_SALEAgent_Date.Text.Trim())) {
				MessageBox.Show("以他人名義銷售:有效期限必填", "以他人名義銷售:有效期限必填", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				MainTabControl.SelectedTab = TabPageAGENT_SALE;
				DateTimePickerAGENT_SALEAgent_Date.Focus();
				return false;
			}

			// This is reached only after every field above passed. Email and phone are checked
			// only for presence, not for format.
			return true;

			// 驗證 AGENT_SALE (End)
		}
	}
}
