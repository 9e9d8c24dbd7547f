using System;
using System.Windows.Forms;

namespace PublicControlsCyrimex
{
    /// <summary>
    /// SMS body box: a text box that shows, while the user types, how many characters and message
    /// parts the sent text takes and what sending it costs. The sent text is the body, a space and
    /// SignatureText (as SmsCode.SendSms sends it). A text with any character outside the GSM 7-bit
    /// alphabet goes as UCS-2 (IsPersian): 70 characters in one part, 67 per part when split;
    /// otherwise 160 and 153 septets (extension characters take two). Each part costs one unit for
    /// Persian text and englishUnit units for English, at persianPrice a unit, for each of SendCount
    /// recipients.
    /// </summary>
    public class SmsCalculatorWithSignature : UserControl
    {
        const string Gsm7 = "@£$¥èéùìòÇ\nØø\rÅåΔ_ΦΓΛΩΠΨΣΘΞÆæßÉ !\"#¤%&'()*+,-./0123456789:;<=>?¡ABCDEFGHIJKLMNOPQRSTUVWXYZÄÖÑÜ§¿abcdefghijklmnopqrstuvwxyzäöñüà";
        const string Gsm7Ext = "\f^{}\\[~]|€";

        internal TextBox txtBody;
        internal Label lblInfo;

        public SmsCalculatorWithSignature()
        {
            txtBody = new TextBox { Multiline = true, ScrollBars = ScrollBars.Vertical, Dock = DockStyle.Fill, Name = "txtBody" };
            lblInfo = new Label { Dock = DockStyle.Bottom, Height = 40, Name = "lblInfo" };
            txtBody.TextChanged += (s, e) => { RefreshControl(); OnTextChanged(e); };
            Controls.Add(txtBody);
            Controls.Add(lblInfo);
            Size = new System.Drawing.Size(268, 200);
            RefreshControl();
        }

        private string _SignatureText;
        private int _SendCount;
        private int _persianPrice;
        private double _englishUnit;
        private bool _IsPersian;
        private int _MsgCount;
        public string SignatureText { get { return _SignatureText; } set { _SignatureText = value; } }
        public int SendCount { get { return _SendCount; } set { _SendCount = value; } }
        public int persianPrice { get { return _persianPrice; } set { _persianPrice = value; } }
        public double englishUnit { get { return _englishUnit; } set { _englishUnit = value; } }
        public bool IsPersian { get { return _IsPersian; } set { _IsPersian = value; } }
        public int MsgCount { get { return _MsgCount; } set { _MsgCount = value; } }

        public override string Text { get { return txtBody.Text; } set { txtBody.Text = value; } }

        /// <summary>The text that goes out when the body is sent.</summary>
        protected virtual string SentText { get { return Text + " " + SignatureText; } }
        /// <summary>How many recipients the cost is counted for.</summary>
        protected virtual int Recipients { get { return SendCount; } }

        /// <summary>Counts the sent text again and shows characters, parts and cost.</summary>
        public void RefreshControl()
        {
            string sent = Text == "" ? "" : SentText;
            int length = 0;
            IsPersian = false;
            foreach (char c in sent)
            {
                if (Gsm7.IndexOf(c) >= 0) length += 1;
                else if (Gsm7Ext.IndexOf(c) >= 0) length += 2;
                else IsPersian = true;
            }
            if (IsPersian) length = sent.Length;
            int single = IsPersian ? 70 : 160, part = IsPersian ? 67 : 153;
            MsgCount = length == 0 ? 0 : length <= single ? 1 : (length + part - 1) / part;
            double cost = (double)Recipients * MsgCount * (IsPersian ? 1 : englishUnit) * persianPrice;
            lblInfo.Text = (string.IsNullOrEmpty(SignatureText) || SentText == Text ? "" : "امضا: " + SignatureText + "\n")
                + "حروف: " + length + "   پیامک: " + MsgCount + "   گیرنده: " + Recipients + "   هزینه: " + cost.ToString("#,0.##") + " ریال";
        }
    }

    /// <summary>Body box for one message (templates, auto messages, auto replies): costs one send; the signature, where set, follows the body.</summary>
    public class SmsCalculatorWithSignatureOnce : SmsCalculatorWithSignature
    {
        protected override string SentText { get { return string.IsNullOrEmpty(SignatureText) ? Text : base.SentText; } }
        protected override int Recipients { get { return 1; } }
    }

    /// <summary>Body box for the GSM modem: the body goes out as typed, with no signature.</summary>
    public class GSMSmsCalculator : SmsCalculatorWithSignature
    {
        protected override string SentText { get { return Text; } }
    }
}
