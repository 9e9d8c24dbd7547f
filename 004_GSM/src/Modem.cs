/*
 * Drives a GSM modem on a serial port with AT commands: it sends and reads SMS in PDU mode, runs
 * USSD codes and queries signal and network registration. Every public method takes m_Sync and
 * talks to the modem through Execute, which drops pending input, writes the command and lets Read
 * gather answer lines up to a final result. Read keeps any text not yet consumed in m_Received for
 * the next read. Initialize has to open a port first; until then the other calls do nothing or
 * report failure. Outgoing text becomes SMS-SUBMIT PDUs in SubmitPdus (ToSeptets and Pack, or
 * UCS-2 bytes). GetReceivedMessages decodes the listing with DecodeDeliver (Unpack, FromSeptets)
 * and joins the parts of each concatenated message.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO.Ports;
using System.Text;
using System.Text.RegularExpressions;

namespace GSM
{
    /// <summary>
    /// GSM modem on a serial port, driven with AT commands; SMS in PDU mode.
    /// No port is configured anywhere: Initialize finds the modem among the serial ports.
    /// </summary>
    public class Modem
    {
        /// <summary>
        /// A character's index in this string is its septet value; the string also holds the escape
        /// character, which ToSeptets refuses as text.
        /// </summary>
        private const string Gsm7 = "@£$¥èéùìòÇ\nØø\rÅåΔ_ΦΓΛΩΠΨΣΘΞ\u001bÆæßÉ !\"#¤%&'()*+,-./0123456789:;<=>?" +
                                    "¡ABCDEFGHIJKLMNOPQRSTUVWXYZÄÖÑÜ§¿abcdefghijklmnopqrstuvwxyzäöñüà";
        private const string Gsm7Ext = "\f^{}\\[~]|€";
        /// <summary>
        /// An extension character is sent as the escape septet 0x1B followed by the code at the
        /// same position as the character in Gsm7Ext, so the two must keep the same length and
        /// order.
        /// </summary>
        private static readonly int[] Gsm7ExtCodes = { 0x0A, 0x14, 0x28, 0x29, 0x2F, 0x3C, 0x3D, 0x3E, 0x40, 0x65 };
        /// <summary>
        /// Code page 28591 maps each byte 0-255 to the char of the same value, so port bytes pass
        /// through unchanged in both directions, Ctrl-Z and escape included.
        /// </summary>
        private static readonly Encoding Latin1 = Encoding.GetEncoding(28591);

        /// <summary>
        /// Held by every public method, so two callers' command and answer exchanges never
        /// interleave on the port.
        /// </summary>
        private readonly object m_Sync = new object();
        private SerialPort m_Port;
        /// <summary>
        /// Port text not yet split into lines; Read leaves here whatever follows the line that
        /// ended it, so a following Read (after the &gt; prompt, for instance) starts from it, and
        /// Execute clears it before each command.
        /// </summary>
        private string m_Received = "";
        /// <summary>
        /// Concatenation reference for outgoing long messages: it starts at a random value from 0
        /// to 255, and SubmitPdus advances it on every send.
        /// </summary>
        private int m_ConcatRef = new Random().Next(256);
        private bool m_IsBusy;

        /// <summary>
        /// Set and cleared by the callers around their own use of the modem.
        /// </summary>
        public bool IsBusy { get { return m_IsBusy; } set { m_IsBusy = value; } }

        /// <summary>
        /// 1 when a modem answers AT with OK (the port found before is tried first), 0 when none does.
        /// </summary>
        public int Initialize()
        {
            lock (m_Sync)
            {
                // An open port that still answers AT is kept; with no port, the && stops before
                // Execute.
                if (m_Port != null && Execute("AT", 1000) != null)
                    return 1;
                ClosePort();
                foreach (string name in SerialPort.GetPortNames())
                {
                    try
                    {
                        // Ports are tried in the order GetPortNames gives, at 115200 baud, 8 data
                        // bits, no parity and one stop bit, and the first that answers both
                        // commands is kept.
                        m_Port = new SerialPort(name, 115200, Parity.None, 8, StopBits.One);
                        // A port read gives up after 100 ms, and that sets how often Read checks
                        // its deadline.
                        m_Port.ReadTimeout = 100;
                        m_Port.WriteTimeout = 500;
                        m_Port.DtrEnable = true;
                        m_Port.RtsEnable = true;
                        m_Port.Open();
                        // ATE0 turns command echo off, so later answers hold only the modem's own
                        // lines.
                        if (Execute("AT", 500) != null && Execute("ATE0", 500) != null)
                            return 1;
                    }
                    catch (Exception)
                    {
                    }
                    // Reached after a failed open, a missing answer or an exception, so no
                    // half-opened port is left in m_Port.
                    ClosePort();
                }
                return 0;
            }
        }

        /// <summary>
        /// PDU mode, messages kept on the SIM.
        /// </summary>
        public void SetSMSConfig()
        {
            lock (m_Sync)
            {
                // PDU mode is the format SubmitPdus and DecodeDeliver work in, and CPMS selects
                // the SIM for reading, writing and receiving; failure of either command is
                // ignored.
                Execute("AT+CMGF=0", 2000);
                Execute("AT+CPMS=\"SM\",\"SM\",\"SM\"", 2000);
            }
        }

        /// <summary>
        /// Sends text to number (GSM 7-bit where the text allows, else UCS-2; long texts in
        /// concatenated parts). Returns the message reference of the first part, negative on failure.
        /// </summary>
        public int SendSmsPDU(string number, string text)
        {
            lock (m_Sync)
            {
                if (m_Port == null)
                    return -1;
                try
                {
                    int first = -1;
                    // A null text goes out as an empty message; a number SubmitPdus rejects throws
                    // ArgumentException, which the catch below turns into -1.
                    foreach (string pdu in SubmitPdus(number, text ?? ""))
                    {
                        // The length counts TPDU octets without the leading service-centre octet:
                        // a PDU of 40 hex digits is 20 octets, so AT+CMGS=19 is sent. With prompt
                        // set, Execute stops at the > prompt.
                        List<string> lines = Execute("AT+CMGS=" + (pdu.Length / 2 - 1), 5000, true);
                        if (lines == null || lines[lines.Count - 1] != ">")
                        {
                            // Escape cancels the pending message input so the modem leaves the
                            // prompt.
                            Write("\u001b");
                            return -1;
                        }
                        // Ctrl-Z ends the PDU and makes the modem send it.
                        Write(pdu + "\u001a");
                        lines = Read(IsFinal, 60000);
                        if (lines == null || lines[lines.Count - 1] != "OK")
                            return -1;
                        // A missing +CMGS line or a non-numeric reference throws and becomes -1;
                        // if a later part fails, the result is -1 even though earlier parts were
                        // already sent.
                        string mr = lines.Find(l => l.StartsWith("+CMGS:"));
                        int reference = int.Parse(mr.Substring(6).Trim(), CultureInfo.InvariantCulture);
                        if (first < 0)
                            first = reference;
                    }
                    return first;
                }
                catch (Exception)
                {
                    return -1;
                }
            }
        }

        /// <summary>
        /// Reads every message on the SIM, the parts of a long message joined in order. Fills, one entry
        /// per message: ids (SIM index of its first listed part), senders, dates (service centre time
        /// stamp of part 1), texts; and indexes with the SIM index of every part of those messages.
        /// Parts of a message not yet complete are left out, and stay on the SIM.
        /// </summary>
        public void GetReceivedMessages(List<string> ids, List<string> senders, List<DateTime> dates, List<string> texts, List<string> indexes)
        {
            lock (m_Sync)
            {
                // PDU mode is set again because the listing is decoded as PDUs.
                if (m_Port == null || Execute("AT+CMGF=0", 2000) == null)
                    return;
                // Stat 4 lists every stored message, read or unread, and each +CMGL header line is
                // followed by its PDU line.
                List<string> lines = Execute("AT+CMGL=4", 20000);
                if (lines == null)
                    return;
                var parts = new List<KeyValuePair<string, MPMsg>>();
                var totals = new Dictionary<MPMsg, int>();
                // The i + 1 < Count test makes sure a PDU line follows; an entry whose PDU does
                // not decode as a deliver message is skipped.
                for (int i = 0; i + 1 < lines.Count; i++)
                {
                    if (!lines[i].StartsWith("+CMGL:"))
                        continue;
                    // The SIM index is the first field after +CMGL: so "+CMGL: 7,1,,23" gives 7.
                    string index = lines[i].Substring(6).Split(',')[0].Trim();
                    MPMsg part;
                    int total;
                    if (!DecodeDeliver(lines[i + 1], out part, out total))
                        continue;
                    parts.Add(new KeyValuePair<string, MPMsg>(index, part));
                    totals[part] = total;
                }
                foreach (KeyValuePair<string, MPMsg> entry in parts)
                {
                    MPMsg first = entry.Value;
                    if (first.Proceed)
                        continue;
                    // Parts belong to one message when sender, reference and part count all match.
                    var set = parts.FindAll(p => p.Value.SenderNo == first.SenderNo && p.Value.SeriNo == first.SeriNo && totals[p.Value] == totals[first]);
                    // Every single message carries reference 0, so two of them from one sender
                    // would match above; each is therefore taken alone.
                    if (totals[first] == 1)
                        set = new List<KeyValuePair<string, MPMsg>> { entry };
                    set.Sort((a, b) => int.Parse(a.Value.PartNo).CompareTo(int.Parse(b.Value.PartNo)));
                    var body = new StringBuilder();
                    // A part stored twice is appended once, judged by part number after the sort;
                    // parts 1, 2, 2 of a 3-part message give two distinct parts, so that message
                    // is held back.
                    var seen = new HashSet<string>();
                    foreach (KeyValuePair<string, MPMsg> p in set)
                        if (seen.Add(p.Value.PartNo))
                            body.Append(p.Value.Body);
                    // For an incomplete message nothing is marked, so each of its later parts
                    // repeats this grouping and is skipped again.
                    if (seen.Count != totals[first])
                        continue;
                    foreach (KeyValuePair<string, MPMsg> p in set)
                    {
                        // Every part is marked, duplicates included, so the outer loop does not
                        // start the same message again at a later part, and every copy's index
                        // goes to indexes.
                        p.Value.Proceed = true;
                        indexes.Add(p.Key);
                    }
                    ids.Add(entry.Key);
                    senders.Add(first.SenderNo);
                    // DecodeDeliver wrote TimeStamp in this same format, so the parse round-trips.
                    dates.Add(DateTime.ParseExact(set[0].Value.TimeStamp, "yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture));
                    texts.Add(body.ToString());
                }
            }
        }

        public void DeleteMsg(string index)
        {
            lock (m_Sync)
            {
                if (m_Port != null)
                    Execute("AT+CMGD=" + index, 5000);
            }
        }

        /// <summary>
        /// 1 when every message on the SIM was deleted, else 0.
        /// </summary>
        public int DeleteAllMsg()
        {
            lock (m_Sync)
            {
                // Delete flag 4 removes every message in the preferred storage, and with that flag
                // the index given is not used.
                return m_Port != null && Execute("AT+CMGD=1,4", 20000) != null ? 1 : 0;
            }
        }

        /// <summary>
        /// Runs a USSD code and returns the network's answer, or "Error".
        /// </summary>
        public string USSDRun(string code)
        {
            lock (m_Sync)
            {
                // n=1 asks the modem to report the network's answer as an unsolicited +CUSD line,
                // and 15 is the coding scheme sent with the code; this Execute only waits for OK.
                if (m_Port == null || Execute("AT+CUSD=1,\"" + code + "\",15", 5000) == null)
                    return "Error";
                List<string> lines = Read(l => l.StartsWith("+CUSD:"), 30000);
                // The groups are the status, the quoted text and the coding scheme: +CUSD:
                // 0,"Balance 5",15 gives 0, Balance 5 and 15.
                Match m = lines == null ? Match.Empty : Regex.Match(lines[lines.Count - 1], "^\\+CUSD:\\s*(\\d+)(?:,\"([^\"]*)\"(?:,(\\d+))?)?");
                // Status 1 means the network awaits a reply; such a session, or one with no
                // readable answer, is closed with AT+CUSD=2.
                if (!m.Success || m.Groups[1].Value == "1")
                    Execute("AT+CUSD=2", 2000);
                if (!m.Success || (m.Groups[1].Value != "0" && m.Groups[1].Value != "1") || !m.Groups[2].Success)
                    return "Error";
                string text = m.Groups[2].Value;
                int dcs = m.Groups[3].Success ? int.Parse(m.Groups[3].Value) : 15;
                // A coding scheme with bit 7 clear and bits 3-2 set to binary 10 marks UCS-2. The
                // text is then read as hex when its length is a multiple of four and it holds only
                // hex digits: 8 digits give 4 bytes, which make 2 characters.
                if ((dcs & 0x8C) == 0x08 && text.Length % 4 == 0 && Regex.IsMatch(text, "^[0-9A-Fa-f]*$"))
                    text = Encoding.BigEndianUnicode.GetString(FromHex(text));
                return text;
            }
        }

        /// <summary>
        /// Signal strength as +CSQ gives it (0-31, 99 unknown); 0 without a modem.
        /// </summary>
        public int CheckSignal()
        {
            lock (m_Sync)
            {
                List<string> lines = m_Port == null ? null : Execute("AT+CSQ", 2000);
                string csq = lines == null ? null : lines.Find(l => l.StartsWith("+CSQ:"));
                int rssi;
                // "+CSQ: 18,99" gives 18; no answer or a field that does not parse also gives 0,
                // which callers can't tell from a reading of 0.
                return csq != null && int.TryParse(csq.Substring(5).Split(',')[0].Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, out rssi) ? rssi : 0;
            }
        }

        /// <summary>
        /// "+CREG: n,stat" read as the number n.stat (1.1 = registered on the home network); 0 without a modem.
        /// </summary>
        public double CheckNetwork()
        {
            lock (m_Sync)
            {
                // CREG=1 sets n to 1, so the query answers "+CREG: 1,stat" and the result reads as
                // 1.stat.
                if (m_Port == null || Execute("AT+CREG=1", 2000) == null)
                    return 0;
                List<string> lines = Execute("AT+CREG?", 2000);
                // With n=1 the modem may also send "+CREG: stat" unsolicited, without a comma;
                // requiring a comma picks the query's answer, and the last one if there are
                // several.
                string creg = lines == null ? null : lines.FindLast(l => l.StartsWith("+CREG:") && l.Contains(","));
                double status;
                string[] f = creg == null ? null : creg.Substring(6).Split(',');
                // "+CREG: 1,5" gives the string "1.5" and so 1.5; fields that do not parse give 0.
                return f != null && double.TryParse(f[0].Trim() + "." + f[1].Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, out status) ? status : 0;
            }
        }

        // ---- port ----------------------------------------------------------------------------

        private void ClosePort()
        {
            if (m_Port == null)
                return;
            try
            {
                // Errors on close are swallowed so that m_Port is still cleared below.
                m_Port.Close();
            }
            catch (Exception)
            {
            }
            m_Port = null;
        }

        private void Write(string s)
        {
            byte[] b = Latin1.GetBytes(s);
            m_Port.Write(b, 0, b.Length);
        }

        private static bool IsFinal(string line)
        {
            // A line that ends an answer: OK, ERROR, or an SMS or equipment error report with its
            // code.
            return line == "OK" || line == "ERROR" || line.StartsWith("+CMS ERROR") || line.StartsWith("+CME ERROR");
        }

        /// <summary>
        /// Sends an AT command; returns the answer lines (the last is OK, or the "&gt;" prompt when
        /// prompt is set), or null on an error answer, a timeout or a port failure.
        /// </summary>
        private List<string> Execute(string command, int timeout, bool prompt = false)
        {
            try
            {
                // Leftover input, such as an unsolicited report, is dropped so it is not read as
                // this command's answer.
                m_Port.DiscardInBuffer();
                m_Received = "";
                Write(command + "\r");
                List<string> lines = Read(l => IsFinal(l) || (prompt && l == ">"), timeout);
                // A last line containing ERROR (plain, +CMS or +CME) means failure; the > prompt
                // never does.
                return lines == null || lines[lines.Count - 1].Contains("ERROR") ? null : lines;
            }
            catch (Exception)
            {
                return null;
            }
        }

        /// <summary>
        /// Reads non-empty lines until one satisfies done (returned last), or null after timeout ms.
        /// A "&gt; " prompt counts as the line "&gt;".
        /// </summary>
        private List<string> Read(Predicate<string> done, int timeout)
        {
            var lines = new List<string>();
            var buffer = new byte[1024];
            DateTime end = DateTime.UtcNow.AddMilliseconds(timeout);
            while (true)
            {
                int cut;
                // A line ends at CR or LF, so CRLF yields an empty line, which is skipped. The >
                // prompt arrives with no line end and is taken when it is all that the buffer
                // holds.
                while ((cut = m_Received.IndexOfAny(new[] { '\r', '\n' })) >= 0 || m_Received.Trim() == ">")
                {
                    string line = (cut >= 0 ? m_Received.Substring(0, cut) : m_Received).Trim();
                    m_Received = cut >= 0 ? m_Received.Substring(cut + 1) : "";
                    if (line.Length == 0)
                        continue;
                    lines.Add(line);
                    if (done(line))
                        return lines;
                }
                // The deadline is checked only once no complete line is left in the buffer, so
                // lines already received are still used.
                if (DateTime.UtcNow > end)
                    return null;
                try
                {
                    // A TimeoutException only means nothing arrived within ReadTimeout, and the
                    // loop tries again; any other error ends the read with null.
                    int n = m_Port.Read(buffer, 0, buffer.Length);
                    m_Received += Latin1.GetString(buffer, 0, n);
                }
                catch (TimeoutException)
                {
                }
                catch (Exception)
                {
                    return null;
                }
            }
        }

        // ---- PDUs ----------------------------------------------------------------------------

        private static byte[] FromHex(string hex)
        {
            // Two hex digits make one byte; an odd last digit is dropped and a non-hex pair
            // throws.
            var b = new byte[hex.Length / 2];
            for (int i = 0; i < b.Length; i++)
                b[i] = byte.Parse(hex.Substring(i * 2, 2), NumberStyles.HexNumber);
            return b;
        }

        private static string ToHex(IEnumerable<byte> bytes)
        {
            var sb = new StringBuilder();
            foreach (byte b in bytes)
                sb.Append(b.ToString("X2"));
            return sb.ToString();
        }

        /// <summary>
        /// GSM 7-bit septets of text, or null when a character is outside the default alphabet.
        /// </summary>
        private static List<int> ToSeptets(string text)
        {
            var septets = new List<int>();
            foreach (char c in text)
            {
                int i = Gsm7.IndexOf(c);
                int x = Gsm7Ext.IndexOf(c);
                // The escape character itself is refused, so it falls through to null and the
                // whole text goes as UCS-2.
                if (i >= 0 && c != '\u001b')
                    septets.Add(i);
                else if (x >= 0)
                    septets.AddRange(new[] { 0x1B, Gsm7ExtCodes[x] });
                else
                    return null;
            }
            return septets;
        }

        private static string FromSeptets(IList<int> septets, int start)
        {
            var sb = new StringBuilder();
            for (int i = start; i < septets.Count; i++)
            {
                // An escape followed by a code missing from Gsm7ExtCodes gives the default
                // character of that code, and an escape in last place is decoded as the escape
                // character itself.
                if (septets[i] == 0x1B && i + 1 < septets.Count)
                {
                    int x = Array.IndexOf(Gsm7ExtCodes, septets[++i]);
                    sb.Append(x >= 0 ? Gsm7Ext[x] : Gsm7[septets[i]]);
                }
                else
                    sb.Append(Gsm7[septets[i]]);
            }
            return sb.ToString();
        }

        /// <summary>
        /// User data for 7-bit text: the header octets, fill bits up to a septet boundary, then the septets.
        /// </summary>
        private static byte[] Pack(byte[] header, List<int> septets, out int udl)
        {
            // The header fills whole septets: a 6-octet header is 48 bits, rounded up to 7 septets
            // (49 bits), which leaves one fill bit before the text.
            int start = (header.Length * 8 + 6) / 7;
            // udl counts header septets too: 153 text septets plus 7 make 160, packed into
            // (160*7+7)/8 = 140 octets.
            udl = start + septets.Count;
            var ud = new byte[(udl * 7 + 7) / 8];
            header.CopyTo(ud, 0);
            for (int i = 0; i < septets.Count; i++)
                for (int k = 0; k < 7; k++)
                    if ((septets[i] >> k & 1) != 0)
                    {
                        // Septets are packed least significant bit first, with septet n starting
                        // at bit 7n.
                        int bit = (start + i) * 7 + k;
                        ud[bit / 8] |= (byte)(1 << (bit % 8));
                    }
            return ud;
        }

        /// <summary>
        /// Reads count septets from bit 0, header included; a count beyond the data throws, and
        /// DecodeDeliver catches that.
        /// </summary>
        private static List<int> Unpack(byte[] ud, int count)
        {
            var septets = new List<int>();
            for (int i = 0; i < count; i++)
            {
                int v = 0;
                for (int k = 0; k < 7; k++)
                {
                    int bit = i * 7 + k;
                    v |= (ud[bit / 8] >> (bit % 8) & 1) << k;
                }
                septets.Add(v);
            }
            return septets;
        }

        private List<string> SubmitPdus(string number, string text)
        {
            string digits = number.Trim();
            int type = 0x81;
            // A leading + or 00 marks an international number (type 0x91) and is removed;
            // otherwise type 0x81 is used, and anything but digits after that throws.
            if (digits.StartsWith("+") || digits.StartsWith("00"))
            {
                type = 0x91;
                digits = digits.Substring(digits.StartsWith("+") ? 1 : 2);
            }
            if (!Regex.IsMatch(digits, "^[0-9]+$"))
                throw new ArgumentException("number");
            var address = new List<byte> { (byte)digits.Length, (byte)type };
            string padded = digits.Length % 2 == 1 ? digits + "F" : digits;
            for (int i = 0; i < padded.Length; i += 2)
                address.Add(byte.Parse(padded.Substring(i + 1, 1) + padded.Substring(i, 1), NumberStyles.HexNumber));

            List<int> septets = ToSeptets(text);
            var parts = new List<object>();
            // Up to 160 septets fit one message; longer 7-bit text is cut into parts of at most
            // 153 septets, which leaves room for the 7 header septets.
            if (septets != null && septets.Count <= 160)
                parts.Add(septets);
            else if (septets != null)
            {
                var part = new List<int>();
                foreach (char c in text)
                {
                    // Cutting per character keeps an escape and its extension septet in the same
                    // part; 306 plain characters give two parts of 153.
                    List<int> s = ToSeptets(c.ToString());
                    if (part.Count + s.Count > 153)
                    {
                        parts.Add(part);
                        part = new List<int>();
                    }
                    part.AddRange(s);
                }
                parts.Add(part);
            }
            else
            {
                // In UCS-2, 140 octets (70 characters) fit one message; longer text goes in parts
                // of 134 octets (67 characters), leaving 6 octets for the header.
                byte[] units = Encoding.BigEndianUnicode.GetBytes(text);
                for (int i = 0; i < units.Length;)
                {
                    int n = units.Length <= 140 ? 140 : 134;
                    // A part that would end on a high surrogate is cut two octets sooner, so the
                    // surrogate pair stays together.
                    if (i + n < units.Length && char.IsHighSurrogate((char)(units[i + n - 2] << 8 | units[i + n - 1])))
                        n -= 2;
                    n = Math.Min(n, units.Length - i);
                    var part = new byte[n];
                    Array.Copy(units, i, part, 0, n);
                    parts.Add(part);
                    i += n;
                }
                if (parts.Count == 0)
                    parts.Add(new byte[0]);
            }

            // The reference advances on every call, single messages included, and wraps from 255
            // to 0.
            int reference = m_ConcatRef = (m_ConcatRef + 1) % 256;
            var pdus = new List<string>();
            for (int p = 0; p < parts.Count; p++)
            {
                // Concatenation header: length 5, element 0 (8-bit reference) with data length 3,
                // then the reference, the part count and the part number.
                byte[] header = parts.Count == 1 ? new byte[0] : new byte[] { 5, 0, 3, (byte)reference, (byte)parts.Count, (byte)(p + 1) };
                int udl;
                byte[] ud;
                if (septets != null)
                    ud = Pack(header, (List<int>)parts[p], out udl);
                else
                {
                    byte[] units = (byte[])parts[p];
                    ud = new byte[header.Length + units.Length];
                    header.CopyTo(ud, 0);
                    units.CopyTo(ud, header.Length);
                    udl = ud.Length;
                }
                // The first octet marks SMS-SUBMIT with a relative validity period, adding the
                // header-present bit 0x40 when a header is sent; the 0 that follows lets the modem
                // set the message reference.
                var tpdu = new List<byte> { (byte)(header.Length > 0 ? 0x51 : 0x11), 0 };
                tpdu.AddRange(address);
                // Protocol identifier 0, coding 0x00 for 7-bit or 0x08 for UCS-2, the relative
                // validity period octet, then the user-data length (septets for 7-bit, octets for
                // UCS-2).
                tpdu.AddRange(new byte[] { 0, (byte)(septets != null ? 0x00 : 0x08), 0xA7, (byte)udl });
                tpdu.AddRange(ud);
                // The leading 00 is an empty service-centre address, so the modem uses the one it
                // has stored; this is the octet SendSmsPDU leaves out of the length.
                pdus.Add("00" + ToHex(tpdu));
            }
            return pdus;
        }

        /// <summary>
        /// Decodes an SMS-DELIVER PDU into a part (SeriNo = concatenation reference, "0" for a
        /// single message) and the number of parts of its message; false for anything else.
        /// </summary>
        private static bool DecodeDeliver(string hex, out MPMsg part, out int total)
        {
            part = null;
            total = 1;
            try
            {
                byte[] b = FromHex(hex.Trim());
                // The first octet gives the length of the service-centre part, which is skipped.
                int p = 1 + b[0];
                int first = b[p++];
                // Type bits 00 mean SMS-DELIVER; any other message type, such as a status report
                // or a stored outgoing message, is refused.
                if ((first & 0x03) != 0)
                    return false;
                int digits = b[p++];
                int type = b[p++];
                // The address length counts digits, so 11 digits take 6 octets.
                var address = new byte[(digits + 1) / 2];
                Array.Copy(b, p, address, 0, address.Length);
                p += address.Length;
                string sender;
                // Type bits 101 mark an alphanumeric sender in packed 7-bit: 14 semi-octets are 7
                // octets that hold 14*4/7 = 8 septets.
                if ((type & 0x70) == 0x50)
                    sender = FromSeptets(Unpack(address, digits * 4 / 7), 0);
                else
                {
                    var sb = new StringBuilder((type & 0x70) == 0x10 ? "+" : "");
                    foreach (byte o in address)
                        sb.Append((o & 0x0F).ToString("X")).Append((o >> 4).ToString("X"));
                    // Each octet gives its low nibble and then its high one; the substring drops
                    // the F padding and, for an international sender, counts the added +.
                    sender = sb.ToString().Substring(0, digits + ((type & 0x70) == 0x10 ? 1 : 0));
                }
                // b[p] is the protocol identifier, which is skipped, and b[p+1] is the coding
                // scheme.
                int dcs = b[p + 1];
                p += 2;
                var t = new int[6];
                for (int i = 0; i < 6; i++)
                    t[i] = (b[p + i] & 0x0F) * 10 + (b[p + i] >> 4);
                var time = new DateTime(2000 + t[0], t[1], t[2], t[3], t[4], t[5]);
                p += 7;
                int udl = b[p++];
                var ud = new byte[b.Length - p];
                Array.Copy(b, p, ud, 0, ud.Length);

                int header = 0, reference = 0, seq = 1;
                if ((first & 0x40) != 0)
                {
                    // The first user-data octet is the header length and header counts that octet
                    // too, so a header length of 5 gives 6.
                    header = ud[0] + 1;
                    // Each element is an id, a length and its data, and unknown elements are
                    // skipped by their length; element 0 carries an 8-bit reference and element 8
                    // a 16-bit one, each followed by the count and the sequence number.
                    for (int i = 1; i < header; i += 2 + ud[i + 1])
                    {
                        if (ud[i] == 0x00)
                        {
                            reference = ud[i + 2];
                            total = ud[i + 3];
                            seq = ud[i + 4];
                        }
                        else if (ud[i] == 0x08)
                        {
                            reference = ud[i + 2] << 8 | ud[i + 3];
                            total = ud[i + 4];
                            seq = ud[i + 5];
                        }
                    }
                }

                // Alphabet 0 is 7-bit, 1 is 8-bit and 2 is UCS-2. With bit 7 clear it comes from
                // bits 3-2; in group 0xF it comes from bit 2; group 0xE is UCS-2; other groups
                // count as 7-bit. The 8-bit alphabet and the value 3 are read as Latin-1 bytes.
                int alphabet = (dcs & 0x80) == 0 ? dcs >> 2 & 3 : (dcs & 0xF0) == 0xF0 ? dcs >> 2 & 1 : (dcs & 0xF0) == 0xE0 ? 2 : 0;
                string body;
                if (alphabet == 0)
                    body = FromSeptets(Unpack(ud, udl), (header * 8 + 6) / 7);
                else if (alphabet == 2)
                    body = Encoding.BigEndianUnicode.GetString(ud, header, udl - header);
                else
                    body = Latin1.GetString(ud, header, udl - header);

                part = new MPMsg();
                // Without a concatenation header the reference is 0, the sequence 1 and total
                // stays 1.
                part.SeriNo = reference.ToString();
                part.PartNo = seq.ToString();
                part.Body = body;
                part.SenderNo = sender;
                part.TimeStamp = time.ToString("yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture);
                part.Proceed = false;
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }
    }
}
