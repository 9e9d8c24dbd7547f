using System.Linq;
using System.Windows.Forms;
using PublicControlsCyrimex;
using Xunit;

namespace CSharpTests
{
    // WinForms controls need an X display under Mono: run these under `xvfb-run -a`.
    public class PublicControlsTests
    {
        // The account as the forms set it before the user types: price 100 a unit, English 0.5 unit.
        [Theory]
        [InlineData("Sig", 'س', 65, "امضا", 3, 1, true, "300")]    // 65 + " امضا" = 70: one UCS-2 part
        [InlineData("Sig", 'س', 66, "امضا", 3, 2, true, "600")]    // 71 → 67-character parts
        [InlineData("Sig", 'س', 130, "امضا", 3, 3, true, "900")]   // 135 > 2 × 67
        [InlineData("Sig", 'a', 155, "Shop", 3, 1, false, "150")]  // 160 septets: one part, 3 × 0.5 × 100
        [InlineData("Sig", 'a', 156, "Shop", 3, 2, false, "300")]  // 161 → 153-septet parts
        [InlineData("Sig", 'a', 302, "Shop", 3, 3, false, "450")]  // 307 > 2 × 153
        [InlineData("Sig", 'a', 10, "امضا", 3, 1, true, "300")]    // a Persian signature makes the message Persian
        [InlineData("Sig", '{', 78, "Shop", 1, 2, false, "100")]   // extension characters take two septets: 161
        [InlineData("Sig", 'a', 0, "Shop", 3, 0, false, "0")]      // no body, nothing is sent
        [InlineData("Once", 'س', 70, null, 0, 1, true, "100")]     // no signature, no space; costs one send
        [InlineData("Once", 'س', 71, null, 0, 2, true, "200")]
        [InlineData("Once", 'a', 155, "Shop", 0, 1, false, "50")]
        [InlineData("GSM", 'a', 160, "Shop", 3, 1, false, "150")]  // the modem sends the body alone
        [InlineData("GSM", 'س', 71, null, 2, 2, true, "400")]
        public void PartsAndCostWhileTyping(string kind, char ch, int n, string signature, int sendCount, int parts, bool persian, string cost)
        {
            SmsCalculatorWithSignature box = kind == "Sig" ? new SmsCalculatorWithSignature()
                : kind == "Once" ? new SmsCalculatorWithSignatureOnce() : new GSMSmsCalculator();
            box.persianPrice = 100;
            box.englishUnit = 0.5;
            box.SignatureText = signature;
            box.SendCount = sendCount;
            box.RefreshControl();
            box.Text = new string(ch, n);
            Assert.Equal(parts, box.MsgCount);
            Assert.Equal(persian, box.IsPersian);
            Assert.Contains("هزینه: " + cost + " ریال", box.Controls.OfType<Label>().Single().Text);
        }

        // GSMAutoRespondDialog's columns carry no alignment field; the key of the chosen row is written out.
        [Fact]
        public void GridFillsFromColumnsWithoutAlignmentAndSelectsByKey()
        {
            var grid = new CustomDataGridview { txtOutPut = new TextBox(), KeyColumnIndex = 2 };
            grid.GridColumns = new[] { new[] { "0", "پیام ارسالی", "1", "100" }, new[] { "1", "متن پاسخ", "1", "280" }, new[] { "2", "شناسه", "0", "150" } };
            grid.GridRows = new[] { new[] { "a", "x", "7" }, new[] { "b", "y", "9" } };
            grid.RefreshControl();
            Assert.Equal(2, grid.Rows.Count);
            grid.SelectRowByKeyColumnValue("9");
            Assert.Equal("9", grid.txtOutPut.Text);
        }
    }
}
