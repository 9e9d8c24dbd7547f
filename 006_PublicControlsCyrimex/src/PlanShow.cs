/*
 * Builds, entirely in its constructor, a fixed 200 by 290 right-to-left card with three centred
 * labels showing the values as given and two buttons at fixed pixel positions. The two purchase
 * addresses are kept in fields and used only when a button is clicked.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace PublicControlsCyrimex
{
    /// <summary>
    /// Plan card: a plan's name, price per message and remaining count, with buttons that open the
    /// plan's 6-month and 12-month purchase pages.
    /// </summary>
    public class PlanShow : UserControl
    {
        private string _url6;
        private string _url12;

        public PlanShow(string planName, int planPPS, int remain, string url6, string url12)
        {
            _url6 = url6;
            _url12 = url12;
            RightToLeft = RightToLeft.Yes;
            BorderStyle = BorderStyle.FixedSingle;
            Size = new Size(200, 290);
            Label lblName = new Label { Text = planName, Font = new Font("B Yekan", 14.25F, FontStyle.Bold, GraphicsUnit.Point, 178), TextAlign = ContentAlignment.MiddleCenter, Location = new Point(5, 10), Size = new Size(188, 50) };
            // The price and the remaining count are shown as plain integers, without digit
            // grouping or a currency format beyond the appended text.
            Label lblPPS = new Label { Text = "قیمت هر پیامک: " + planPPS + " ریال", TextAlign = ContentAlignment.MiddleCenter, Location = new Point(5, 75), Size = new Size(188, 30) };
            Label lblRemain = new Label { Text = "باقیمانده: " + remain, TextAlign = ContentAlignment.MiddleCenter, Location = new Point(5, 110), Size = new Size(188, 30) };
            Button btn6 = new Button { Text = "خرید شش ماهه", Location = new Point(25, 170), Size = new Size(150, 35) };
            Button btn12 = new Button { Text = "خرید یک ساله", Location = new Point(25, 220), Size = new Size(150, 35) };
            // Each click hands the stored address to Process.Start, reading the field at click
            // time.
            btn6.Click += (s, e) => Process.Start(_url6);
            btn12.Click += (s, e) => Process.Start(_url12);
            Controls.AddRange(new Control[] { lblName, lblPPS, lblRemain, btn6, btn12 });
        }
    }
}
