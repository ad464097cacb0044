using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace PCS1121.Tests
{
    public class FactoryTests
    {
        private static string[] Column(MainForm form, string column)
        {
            return form.DataGridViewFACTORY_DATA.Rows.Cast<DataGridViewRow>().Select(row => ((System.Data.DataRowView)row.DataBoundItem)[column].ToString()).ToArray();
        }

        private static void FillFactory(MainForm form, string name, string country, string body)
        {
            form.ComboBoxFACTORY_DATA_FACTORY_D1.SelectedValue = country;
            form.TextBoxFACTORY_DATA_FACTORY_U1.Text = "12345678";
            form.TextBoxFACTORY_DATA_FACTORY_N1.Text = name;
            form.TextBoxFACTORY_DATA_FACTORY_A1.Text = "工廠地址";
            form.TextBoxFACTORY_DATA_FACTORY_N1E.Text = "Factory";
            form.TextBoxFACTORY_DATA_FACTORY_A1E.Text = "Address";
            form.TextBoxFACTORY_DATA_FACTORY_R1.Text = "ISO-" + name;
            form.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text = (DateTime.Now.Year - 1911 + 2).ToString("000") + "1231";
            form.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue = body;
        }

        [Fact]
        public void InMixedModeEachFactoryKeepsTheModePickedOrTypedThroughSaveAndOpen()
        {
            string path = Filling.TempFile("mixed.pcs");
            using (var form = Ui.Start())
            {
                Filling.Fill(form, 1);
                Ui.Click(form.ButtonFACTORY_DATADoDeleteAll);
                form.RadioButtonModule7.Checked = true;
                form.ComboBoxFACTORY_DATA_FACTORY_M1.SelectedIndex = 0;
                Assert.Equal("3", form.TextBoxFACTORY_DATA_FACTORY_M1.Text);
                Assert.Equal("模式二加四", form.ComboBoxFACTORY_DATA_FACTORY_M1.Text);
                FillFactory(form, "第一工廠", "TW", "TW-SGS");
                Assert.Empty(Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoAdd)));
                form.TextBoxFACTORY_DATA_FACTORY_M1.Text = "6";
                Assert.Equal("模式二加七", form.ComboBoxFACTORY_DATA_FACTORY_M1.Text);
                FillFactory(form, "第二工廠", "TW", "TW-ETC");
                Assert.Empty(Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoAdd)));
                Assert.Equal(new[] { "3", "6" }, Column(form, "FACTORY_M"));
                Assert.Equal(new[] { "存檔成功" }, Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), path, DialogResult.OK));
            }
            Assert.Contains("FACTORY_M1=3", File.ReadAllLines(path));
            Assert.Contains("FACTORY_M2=6", File.ReadAllLines(path));
            using (var form = Ui.Start())
            {
                Ui.Answer(() => form.開啟ToolStripMenuItem.PerformClick(), path);
                Ui.ClickRow(form.DataGridViewFACTORY_DATA, 1);
                Assert.Equal("模式二加七", form.ComboBoxFACTORY_DATA_FACTORY_M1.Text);
                Ui.ClickRow(form.DataGridViewFACTORY_DATA, 0);
                Assert.Equal("模式二加四", form.ComboBoxFACTORY_DATA_FACTORY_M1.Text);
                Assert.Equal("TW-SGS", form.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue);
                Assert.Empty(Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoUpdate)));
                Ui.ClickRow(form.DataGridViewFACTORY_DATA, 0);
                form.ComboBoxFACTORY_DATA_FACTORY_M1.SelectedIndex = 1;
                form.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue = "TW-SGS";
                Assert.Empty(Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoUpdate)));
                Assert.Equal(new[] { "4", "6" }, Column(form, "FACTORY_M"));
            }
        }

        [Fact]
        public void ADateTypedIntoTheValidityBoxMovesThePickerOnceWholeAndIsWhatTheRowKeeps()
        {
            using (var form = Ui.Start())
            {
                form.RadioButtonModule3.Checked = true;
                FillFactory(form, "台灣工廠", "TW", "TW-SGS");
                form.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text = "";
                string typed = (DateTime.Now.Year - 1911 + 1).ToString("000") + "0301";
                Ui.Type(form.MaskedTextBoxFACTORY_DATA_FACTORY_C1, typed.Substring(0, 6));
                Assert.Equal(new DateTime(DateTime.Now.Year + 2, 12, 31), form.DateTimePickerFACTORY_DATA_FACTORY_C1.Value);
                Ui.Type(form.MaskedTextBoxFACTORY_DATA_FACTORY_C1, typed.Substring(6));
                Assert.Equal(new DateTime(DateTime.Now.Year + 1, 3, 1), form.DateTimePickerFACTORY_DATA_FACTORY_C1.Value);
                Assert.Equal(typed, form.MaskedTextBoxFACTORY_DATA_FACTORY_C1.Text);
                Assert.Empty(Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoAdd)));
                Assert.Equal(new[] { typed }, Column(form, "FACTORY_C"));
            }
        }

        [Fact]
        public void AFactoryShownInTheEditorKeepsItsBodyAndTheBodyCountryIsSaved()
        {
            string path = Filling.TempFile("bodies.pcs");
            using (var form = Ui.Start())
            {
                Filling.Fill(form, 1);
                Ui.Click(form.ButtonFACTORY_DATADoDeleteAll);
                form.RadioButtonModule3.Checked = true;
                FillFactory(form, "台灣工廠", "TW", "TW-SGS");
                Assert.Empty(Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoAdd)));
                FillFactory(form, "日本工廠", "JP", "JP-JQA");
                Assert.Empty(Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoAdd)));
                var rows = Column(form, "FACTORY_O").Zip(Column(form, "FACTORY_S"), (body, country) => body + "/" + country).ToArray();
                Assert.Equal(new[] { "TW-SGS/TW", "JP-JQA/JP" }, rows);
                for (int row = 0; row < 2; row++)
                {
                    Ui.ClickRow(form.DataGridViewFACTORY_DATA, row);
                    Assert.Equal(rows[row], form.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue + "/" + form.TextBoxFACTORY_DATA_FACTORY_S1.Text);
                    Assert.Equal(form.TextBoxFACTORY_DATA_FACTORY_O1.Text, form.ComboBoxFACTORY_DATA_FACTORY_O1.SelectedValue);
                    Assert.Empty(Ui.Answer(() => Ui.Click(form.ButtonFACTORY_DATADoUpdate)));
                }
                Assert.Equal(rows, Column(form, "FACTORY_O").Zip(Column(form, "FACTORY_S"), (body, country) => body + "/" + country));
                Assert.Equal(new[] { "存檔成功" }, Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), path, DialogResult.OK));
            }
            using (var form = Ui.Start())
            {
                Ui.Answer(() => form.開啟ToolStripMenuItem.PerformClick(), path);
                Assert.Equal(new[] { "TW", "JP" }, Column(form, "FACTORY_S"));
                form.TextBoxAPPLY_DATANameEnglish.Text = "";
                Assert.Equal(new[] { "申請人項目:公司或營業所名稱(英)必填" }, Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), path));
            }
        }
    }
}
