/*
 * Prints the application form and the attachment list through the main form's menu items, then
 * searches the written files as text. Each test fills a fresh form, clicks a print item through
 * Ui.Answer, and reads the file at a fixed temp path. The output starts with a MIME header and
 * holds non-ASCII text as numeric character references, so expected Chinese values go through Refs
 * before they are searched for.
 */
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using Xunit;

namespace PCS1121.Tests
{
    public class PrintTests
    {
        /// <summary>
        /// Printing writes to these fixed names in the temp folder, and the tests read the files
        /// back from there.
        /// </summary>
        private static readonly string FormPath = Path.Combine(Path.GetTempPath(), "驗證登錄申請書.doc");
        private static readonly string AttachmentsPath = Path.Combine(Path.GetTempPath(), "申請商品驗證登錄應檢附文件.doc");

        private static string Refs(string text)
        {
            // This mirrors the program's template encoding: characters below 128 stay as they are
            // and all others become "&#" plus the decimal code plus ";", so 中 gives &#20013;.
            return string.Concat(text.Select(c => c < 128 ? c.ToString() : "&#" + (int)c + ";"));
        }

        private static string Print(System.Windows.Forms.ToolStripMenuItem item, string path)
        {
            // Deleting the file first means the text read afterwards can only come from this
            // click, not from an earlier test.
            File.Delete(path);
            // No answers are given, so message boxes get OK and any file dialog is cancelled.
            Ui.Answer(() => item.PerformClick());
            // quoted-printable soft line breaks joined again
            return File.ReadAllText(path).Replace("=\r\n", "");
        }

        [Fact]
        public void TheFormOfAOneFactoryApplicationShowsItsValuesAndNoPlaceholder()
        {
            using (var form = Ui.Start())
            {
                Filling.Fill(form, 1);
                string document = Print(form.列印申請書ToolStripMenuItem, FormPath);
                Assert.StartsWith("MIME-Version: 1.0", document);
                foreach (string value in new[] { "測試股份有限公司", "Test Co., Ltd.", "第一工廠", "個人電腦", "8471.30.00.00.1", "PC-100A", "R-0001", "經濟部標準檢驗局臺中分局", "Taichung Branch, BSMI", "\u2611" })
                    Assert.Contains(Refs(value), document);
                // Numeric references such as &#20013; cannot match here, because a ";" follows the
                // digits rather than a second "#"; only template placeholders left unfilled would
                // match.
                Assert.DoesNotMatch("#[A-Za-z_0-9]+#", document);
                Assert.DoesNotContain("核准案件", document);
                Assert.Contains(Refs("原驗證登錄證書"), document);
            }
        }

        [Fact]
        public void TheSpecialCaseInUpdateModeIsNamedWithTheKindItAdds()
        {
            using (var form = Ui.Start())
            {
                // Kind 9 is the special case under update mode, and its printed kind name must
                // include what the case adds.
                Filling.Fill(form, 9);
                Assert.Contains(Refs("自願性產品驗證:增列系列型號"), Print(form.列印申請書ToolStripMenuItem, FormPath));
            }
        }

        [Fact]
        public void SeveralRowsGoToTheirSectionTablesAndTheApprovalOnlyForKindSeven()
        {
            using (var form = Ui.Start())
            {
                Filling.Fill(form, 7);
                Filling.AddFactory(form, "第二工廠", "TW");
                // The eleven digits are printed grouped as 4.2.2.2.1, so "85176200001" appears as
                // 8517.62.00.00.1 in the numbered row list below.
                form.TextBoxCCC_Code.Text = "85176200001";
                Ui.Click(form.ButtonPRODUCT_DATA_CCC_CODEDoAdd);
                form.TextBoxSERIAL_S.Text = "PC-100B";
                Ui.Click(form.ButtonSERIAL_DATADoAdd);
                form.TextBoxREPORT_L.Text = "SL03";
                form.TextBoxREPORT_R.Text = "R-0002";
                Ui.Click(form.ButtonREPORT_DATADoAdd);
                string document = Print(form.列印申請書ToolStripMenuItem, FormPath);
                // With two rows in several sections, the form body refers to the attachments
                // instead of listing rows, so the same referral text appears at least five times.
                Assert.True(Regex.Matches(document, Regex.Escape(Refs("如附件"))).Count >= 5);
                foreach (string value in new[] { "第一工廠", "第二工廠", "1.    8471.30.00.00.1", "2.    8517.62.00.00.1", "1.    PC-100A", "2.    PC-100B", "R-0001", "R-0002", "核准理由" })
                    Assert.Contains(Refs(value), document);
                // The row tables are printed after a page break that follows the form.
                Assert.Contains("page-break-before", document);
                // The raw names of the row fields must not appear in the printed document.
                Assert.DoesNotMatch("#[A-Za-z_0-9]+#|FACTORY_DATA_FACTORY_|SERIAL_S|REPORT_R", document);
            }
        }

        [Fact]
        public void TheAttachmentListKeepsTheBlocksOfItsModuleAndKind()
        {
            using (var form = Ui.Start())
            {
                // Kind 4 with the module left at its default selects the block for other modules
                // and the licensee block, not the block for module one.
                Filling.Fill(form, 4);
                string document = Print(form.列印相關附件ToolStripMenuItem, AttachmentsPath);
                Assert.DoesNotContain(Refs("模式一應檢附文件"), document);
                Assert.Contains(Refs("其他模式應檢附文件"), document);
                Assert.Contains(Refs("許可證異動申請書"), document);
                Assert.Contains(Refs("被授權公司"), document);
                // Digits stay plain between the references of the date labels, so the year, month
                // and day numbers are separated only by a space and a reference.
                Assert.Contains("112 " + Refs("年") + " 03 " + Refs("月") + " 15", document);
                Assert.DoesNotMatch("#[A-Za-z_0-9]+#", document);
            }
            using (var form = Ui.Start())
            {
                // A second form with kind 1 and module one selects the opposite blocks, and the
                // kind 4 change form is left out.
                Filling.Fill(form, 1);
                form.RadioButtonModule1.Checked = true;
                string document = Print(form.列印相關附件ToolStripMenuItem, AttachmentsPath);
                Assert.Contains(Refs("模式一應檢附文件"), document);
                Assert.DoesNotContain(Refs("其他模式應檢附文件"), document);
                Assert.DoesNotContain(Refs("許可證異動申請書"), document);
            }
        }

        [Fact]
        public void AFailingCheckWritesNoDocument()
        {
            using (var form = Ui.Start())
            {
                Filling.Fill(form, 1);
                // Emptying a required field makes the check stop printing, so only its message
                // appears and the file deleted just before is not recreated.
                form.TextBoxPRODUCT_DATACName.Text = "";
                File.Delete(FormPath);
                var messages = Ui.Answer(() => form.列印申請書ToolStripMenuItem.PerformClick());
                Assert.Equal(new[] { "申請資料項目:中文名稱必填" }, messages);
                Assert.False(File.Exists(FormPath));
            }
        }
    }
}
