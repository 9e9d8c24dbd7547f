#!/usr/bin/env python3
"""Stand-in for the GSM modem (a device; stubs/GsmModem): a simulated modem with its SIM and network.

`serve` opens a pseudo-terminal, links its slave end at a /dev/tty* name (default /dev/ttyUSB0,
which Mono's SerialPort.GetPortNames lists) and answers the AT commands that GSM.Modem sends, doing a
modem's work on its own state (a JSON file in the state directory, default /tmp/gsmmodem):
  AT, ATE0/ATE1, ATZ, AT+CMEE, AT+CMGF=0 (PDU mode only), AT+CPMS, AT+CSQ, AT+CREG=<n>, AT+CREG?,
  AT+CMGS=<len> + PDU + Ctrl-Z: decodes the SMS-SUBMIT PDU (7-bit / 8-bit / UCS-2, concatenation
    header), charges the SIM credit per part, hands out the next message reference, and records
    each complete message (parts joined) as number + text in the state ("sent");
    refused with +CMS ERROR when the SIM is not registered (21/331) or the credit is short;
  AT+CMGL=<stat>: lists the SIM storage as SMS-DELIVER PDUs (unread ones become read);
  AT+CMGD=<index>[,<delflag>]: deletes from the SIM storage;
  AT+CUSD=1,"<code>",<dcs>: balance codes answer the SIM credit (UCS-2, dcs 72); AT+CUSD=2 ends.
Control commands (for tries and tests), e.g. `gsm_modem.py --dir D deliver +989121234567 "text"`:
  deliver NUMBER TEXT   the network delivers a message to the SIM (split into concatenated parts
                        as a network does when it is long), stored as SMS-DELIVER PDUs
  sent                  prints the recorded outgoing messages, one per line: number TAB text
                        (backslash, tab and newline in the text written as \\\\, \\t, \\n)
  sim                   prints the SIM storage: index TAB stat TAB pdu
  set KEY VALUE         changes the state: credit, part_price, csq (0-31, 99), creg (0-5)
  reset                 empties storage and the sent list, restores the defaults
"""
import argparse, contextlib, fcntl, json, os, re, signal, sys, time, tty

GSM7 = ("@£$¥èéùìòÇ\nØø\rÅåΔ_ΦΓΛΩΠΨΣΘΞ\x1bÆæßÉ !\"#¤%&'()*+,-./0123456789:;<=>?"
        "¡ABCDEFGHIJKLMNOPQRSTUVWXYZÄÖÑÜ§¿abcdefghijklmnopqrstuvwxyzäöñüà")
GSM7_EXT = {0x0A: "\f", 0x14: "^", 0x28: "{", 0x29: "}", 0x2F: "\\", 0x3C: "[", 0x3D: "~",
            0x3E: "]", 0x40: "|", 0x65: "€"}
GSM7_EXT_REV = {v: k for k, v in GSM7_EXT.items()}
assert len(GSM7) == 128

DEFAULTS = {"credit": 100000, "part_price": 200, "csq": 21, "creg": 1, "capacity": 30,
            "smsc": "+9891100500", "next_mr": 0, "next_ref": 1, "storage": {}, "partial": {},
            "sent": []}
BALANCE_CODES = ("*140*11#", "*141*1#")


# ---- PDU pieces -----------------------------------------------------------------------------

def septets_of(text):
    """GSM 7-bit septets of text, or None if a character is outside the default alphabet."""
    out = []
    for ch in text:
        i = GSM7.find(ch)
        if i >= 0 and ch != "\x1b":
            out.append(i)
        elif ch in GSM7_EXT_REV:
            out += [0x1B, GSM7_EXT_REV[ch]]
        else:
            return None
    return out


def text_of_septets(septets):
    out, esc = [], False
    for s in septets:
        if esc:
            out.append(GSM7_EXT.get(s, GSM7[s]))
            esc = False
        elif s == 0x1B:
            esc = True
        else:
            out.append(GSM7[s])
    return "".join(out)


def pack_ud(udh, septets):
    """User data for 7-bit: header octets, fill bits, then septets. Returns (udl, octets)."""
    bits = []
    for b in udh:
        bits += [(b >> k) & 1 for k in range(8)]
    start = (len(bits) + 6) // 7
    bits += [0] * (start * 7 - len(bits))
    for s in septets:
        bits += [(s >> k) & 1 for k in range(7)]
    bits += [0] * (-len(bits) % 8)
    octets = bytes(sum(bits[i + k] << k for k in range(8)) for i in range(0, len(bits), 8))
    return start + len(septets), octets


def unpack_septets(octets, count):
    bits = []
    for b in octets:
        bits += [(b >> k) & 1 for k in range(8)]
    return [sum(bits[i * 7 + k] << k for k in range(7)) for i in range(count)]


def encode_address(number):
    """(digit count, type, semi-octets) of a phone number; +... is international."""
    ton = 0x91 if number.startswith("+") else 0x81
    digits = number.lstrip("+")
    if not digits or not digits.isdigit():
        raise ValueError("bad number")
    padded = digits + ("F" if len(digits) % 2 else "")
    return len(digits), ton, bytes(int(padded[i + 1] + padded[i], 16) for i in range(0, len(padded), 2))


def decode_address(ton, octets, ndigits):
    if ton & 0x70 == 0x50:  # alphanumeric
        return text_of_septets(unpack_septets(octets, ndigits * 4 // 7))
    digits = "".join("%X%X" % (b & 0x0F, b >> 4) for b in octets)[:ndigits]
    return ("+" if ton & 0x70 == 0x10 else "") + digits


def alphabet(dcs):
    if dcs & 0xC0 == 0 or dcs & 0xC0 == 0x40:
        return (dcs >> 2) & 3
    if dcs & 0xF0 == 0xF0:
        return 1 if dcs & 4 else 0
    return 2 if dcs & 0xF0 == 0xE0 else 0


def split_text(text):
    """(dcs, list of parts as (septets or utf-16 bytes)) the way a phone splits a message."""
    sep = septets_of(text)
    if sep is not None:
        if len(sep) <= 160:
            return 0x00, [sep]
        parts, cur = [], []
        for i, ch in enumerate(text):
            s = septets_of(ch)
            if len(cur) + len(s) > 153:
                parts.append(cur)
                cur = []
            cur += s
        return 0x00, parts + [cur]
    units = text.encode("utf-16-be")
    if len(units) <= 140:
        return 0x08, [units]
    parts, i = [], 0
    while i < len(units):
        n = 134
        if i + n < len(units) and 0xD8 <= units[i + n - 2] <= 0xDB:  # keep surrogate pairs whole
            n -= 2
        parts.append(units[i:i + n])
        i += n
    return 0x08, parts


def build_ud(dcs, part, udh):
    if dcs == 0x00:
        return pack_ud(udh, part)
    octets = bytes(udh) + part
    return len(octets), octets


def scts_now():
    t = time.localtime()
    q = t.tm_gmtoff // 900
    tz = abs(q)
    vals = [t.tm_year % 100, t.tm_mon, t.tm_mday, t.tm_hour, t.tm_min, t.tm_sec]
    out = bytes((v % 10) << 4 | v // 10 for v in vals)
    return out + bytes([((tz % 10) << 4) | (tz // 10) | (0x08 if q < 0 else 0)])


def deliver_pdus(state, number, text):
    """SMS-DELIVER PDUs (hex, with SMSC address) carrying text from number."""
    n, ton, oa = encode_address(number)
    sn, sston, sca = encode_address(state["smsc"])
    dcs, parts = split_text(text)
    ref = state["next_ref"] % 256
    state["next_ref"] = ref + 1
    pdus = []
    for seq, part in enumerate(parts, 1):
        udh = [5, 0, 3, ref, len(parts), seq] if len(parts) > 1 else []
        udl, ud = build_ud(dcs, part, udh)
        tpdu = bytes([0x44 if udh else 0x04, n, ton]) + oa + bytes([0, dcs]) + scts_now() + bytes([udl]) + ud
        pdus.append((bytes([len(sca) + 1, sston]) + sca + tpdu).hex().upper())
    return pdus


def decode_submit(pdu):
    """(number, dcs, text, (ref, total, seq) or None, tpdu length) of an SMS-SUBMIT PDU."""
    b = bytes.fromhex(pdu)
    p = 1 + b[0]
    tpdu_len = len(b) - p
    fo = b[p]
    if fo & 0x03 != 0x01:
        raise ValueError("not an SMS-SUBMIT")
    nd, ton = b[p + 2], b[p + 3]
    p += 4
    number = decode_address(ton, b[p:p + (nd + 1) // 2], nd)
    p += (nd + 1) // 2
    dcs = b[p + 1]
    p += 2
    vpf = (fo >> 3) & 3
    p += {0: 0, 2: 1}.get(vpf, 7)
    udl = b[p]
    ud = b[p + 1:]
    concat, hdr = None, 0
    if fo & 0x40:
        hdr = ud[0] + 1
        i = 1
        while i < hdr:
            iei, ln = ud[i], ud[i + 1]
            if iei == 0x00:
                concat = (ud[i + 2], ud[i + 3], ud[i + 4])
            elif iei == 0x08:
                concat = (ud[i + 2] << 8 | ud[i + 3], ud[i + 4], ud[i + 5])
            i += 2 + ln
    a = alphabet(dcs)
    if udl > (160 if a == 0 else 140):
        raise ValueError("user data too long")
    if a == 0:
        if len(ud) != (udl * 7 + 7) // 8:
            raise ValueError("user data length")
        text = text_of_septets(unpack_septets(ud, udl)[(hdr * 8 + 6) // 7:])
    else:
        if len(ud) != udl:
            raise ValueError("user data length")
        body = ud[hdr:udl]
        text = body.decode("utf-16-be") if a == 2 else body.decode("latin-1")
    return number, dcs, text, concat, tpdu_len


# ---- state ----------------------------------------------------------------------------------

class Store:
    def __init__(self, directory):
        self.dir = directory
        os.makedirs(directory, exist_ok=True)
        self.path = os.path.join(directory, "state.json")

    @contextlib.contextmanager
    def edit(self):
        with open(os.path.join(self.dir, "state.lock"), "a") as lock:
            fcntl.flock(lock, fcntl.LOCK_EX)
            state = json.loads(json.dumps(DEFAULTS))
            if os.path.exists(self.path):
                with open(self.path, encoding="utf-8") as f:
                    state.update(json.load(f))
            yield state
            tmp = self.path + ".tmp"
            with open(tmp, "w", encoding="utf-8") as f:
                json.dump(state, f, ensure_ascii=False)
            os.replace(tmp, self.path)


def store_deliver(state, number, text):
    pdus = deliver_pdus(state, number, text)
    free = [i for i in range(1, state["capacity"] + 1) if str(i) not in state["storage"]]
    if len(free) < len(pdus):
        raise RuntimeError("SIM storage full")
    for i, pdu in zip(free, pdus):
        state["storage"][str(i)] = {"stat": 0, "pdu": pdu}
    return free[:len(pdus)]


# ---- the modem --------------------------------------------------------------------------------

class Modem:
    def __init__(self, store, fd):
        self.store, self.fd = store, fd
        self.echo, self.creg_n = True, 0
        self.buf = b""
        self.pdu_len = None  # set while waiting for the PDU of AT+CMGS

    def write(self, s):
        os.write(self.fd, s.encode("latin-1"))

    def final(self, lines=(), result="OK"):
        self.write("".join("\r\n%s\r\n" % l for l in lines) + "\r\n%s\r\n" % result)

    def feed(self, data):
        self.buf += data
        while True:
            if self.pdu_len is not None:
                m = re.search(rb"[\x1a\x1b]", self.buf)
                if not m:
                    return
                pdu, end = self.buf[:m.start()], self.buf[m.start():m.end()]
                self.buf = self.buf[m.end():]
                n, self.pdu_len = self.pdu_len, None
                if self.echo:
                    os.write(self.fd, pdu)
                if end == b"\x1b":
                    self.final()
                else:
                    self.submit(pdu.decode("latin-1").strip(), n)
                continue
            i = self.buf.find(b"\r")
            if i < 0:
                return
            line, self.buf = self.buf[:i], self.buf[i + 1:]
            line = line.decode("latin-1").strip("\n").strip()
            if self.echo:
                self.write(line + "\r")
            if line:
                self.command(line)

    def command(self, line):
        u = line.upper()
        if not u.startswith("AT"):
            return self.final(result="ERROR")
        cmd = line[2:]
        cu = cmd.upper()
        try:
            if cu in ("", "Z", "&F", "I"):
                if cu in ("Z", "&F"):
                    self.echo, self.creg_n = True, 0
                return self.final(["SIMULATED GSM MODEM"] if cu == "I" else ())
            if cu in ("E0", "E1"):
                self.echo = cu == "E1"
                return self.final()
            if cu.startswith("+CMEE="):
                return self.final()
            if cu == "+CMGF=0":
                return self.final()
            if cu == "+CMGF=1":
                return self.final(result="+CMS ERROR: 303")
            if cu == "+CMGF?":
                return self.final(["+CMGF: 0"])
            if cu.startswith("+CPMS"):
                with self.store.edit() as st:
                    used, cap = len(st["storage"]), st["capacity"]
                return self.final(["+CPMS: %d,%d,%d,%d,%d,%d" % ((used, cap) * 3)])
            if cu == "+CSQ":
                with self.store.edit() as st:
                    return self.final(["+CSQ: %d,99" % st["csq"]])
            m = re.fullmatch(r"\+CREG=([0-2])", cu)
            if m:
                self.creg_n = int(m.group(1))
                return self.final()
            if cu == "+CREG?":
                with self.store.edit() as st:
                    return self.final(["+CREG: %d,%d" % (self.creg_n, st["creg"])])
            m = re.fullmatch(r"\+CMGS=(\d+)", cu)
            if m:
                self.pdu_len = int(m.group(1))
                return self.write("\r\n> ")
            m = re.fullmatch(r"\+CMGL=([0-4])", cu)
            if m:
                return self.list(int(m.group(1)))
            m = re.fullmatch(r"\+CMGD=(\d+)(?:,([0-4]))?", cu)
            if m:
                return self.delete(int(m.group(1)), int(m.group(2) or 0))
            m = re.fullmatch(r'\+CUSD=([0-2])(?:,"([^"]*)"(?:,(\d+))?)?', cmd, re.I)
            if m:
                return self.ussd(int(m.group(1)), m.group(2))
        except Exception as e:  # a modem answers ERROR rather than dying
            print("error on %r: %s" % (line, e), file=sys.stderr)
        return self.final(result="ERROR")

    def submit(self, pdu, n):
        try:
            number, dcs, text, concat, tpdu_len = decode_submit(pdu)
            if tpdu_len != n:
                raise ValueError("length %d given, PDU has %d" % (n, tpdu_len))
        except Exception as e:
            print("bad PDU %r: %s" % (pdu, e), file=sys.stderr)
            return self.final(result="+CMS ERROR: 304")
        with self.store.edit() as st:
            if st["creg"] not in (1, 5):
                return self.final(result="+CMS ERROR: 331")
            if st["credit"] < st["part_price"]:
                return self.final(result="+CMS ERROR: 21")
            st["credit"] -= st["part_price"]
            mr = st["next_mr"] % 256
            st["next_mr"] = mr + 1
            if concat is None:
                st["sent"].append({"number": number, "text": text, "refs": [mr]})
            else:
                ref, total, seq = concat
                key = "%s|%d|%d" % (number, ref, total)
                p = st["partial"].setdefault(key, {"parts": {}, "refs": []})
                p["parts"][str(seq)] = text
                p["refs"].append(mr)
                if len(p["parts"]) == total:
                    joined = "".join(p["parts"][str(i)] for i in range(1, total + 1))
                    st["sent"].append({"number": number, "text": joined, "refs": p["refs"]})
                    del st["partial"][key]
        self.final(["+CMGS: %d" % mr])

    def list(self, stat):
        lines = []
        with self.store.edit() as st:
            for idx in sorted(st["storage"], key=int):
                msg = st["storage"][idx]
                if stat == 4 or msg["stat"] == stat:
                    pdu = msg["pdu"]
                    lines += ["+CMGL: %s,%d,,%d" % (idx, msg["stat"], len(pdu) // 2 - 1 - int(pdu[:2], 16)), pdu]
                    if msg["stat"] == 0:
                        msg["stat"] = 1
        self.final(["\r\n".join(lines)] if lines else ())

    def delete(self, index, flag):
        with self.store.edit() as st:
            if flag == 0:
                if str(index) not in st["storage"]:
                    return self.final(result="+CMS ERROR: 321")
                del st["storage"][str(index)]
            else:
                keep = {0: (0, 2, 3), 1: (0, 2, 3), 2: (0, 2), 3: (0,), 4: ()}[flag]
                st["storage"] = {k: v for k, v in st["storage"].items() if v["stat"] in keep}
        self.final()

    def ussd(self, n, code):
        if n == 2 or code is None:
            return self.final()
        if not re.fullmatch(r"[*#][0-9*#]*#", code):
            return self.final(result="+CME ERROR: 4")
        with self.store.edit() as st:
            if st["creg"] not in (1, 5):
                return self.final(result="+CME ERROR: 30")
            credit = st["credit"]
        self.final()
        if code in BALANCE_CODES:
            reply = "مانده اعتبار سیم کارت شما %d ریال است." % credit
            self.write('\r\n+CUSD: 0,"%s",72\r\n' % reply.encode("utf-16-be").hex().upper())
        else:
            self.write("\r\n+CUSD: 4\r\n")


def serve(store, link):
    master, slave = os.openpty()
    tty.setraw(slave)
    if os.path.islink(link):
        os.unlink(link)
    os.symlink(os.ttyname(slave), link)
    with open(os.path.join(store.dir, "pid"), "w") as f:
        f.write(str(os.getpid()))

    def stop(*_):
        raise SystemExit(0)
    signal.signal(signal.SIGTERM, stop)
    signal.signal(signal.SIGINT, stop)
    modem = Modem(store, master)
    print("simulated GSM modem at %s (%s), state in %s" % (link, os.ttyname(slave), store.dir), flush=True)
    try:
        while True:
            modem.feed(os.read(master, 4096))
    finally:
        if os.path.islink(link) and os.readlink(link) == os.ttyname(slave):
            os.unlink(link)


def esc(s):
    return s.replace("\\", "\\\\").replace("\t", "\\t").replace("\n", "\\n")


def main():
    ap = argparse.ArgumentParser(description="Simulated GSM modem (stand-in).")
    ap.add_argument("--dir", default=os.environ.get("GSM_MODEM_DIR", "/tmp/gsmmodem"))
    sub = ap.add_subparsers(dest="cmd", required=True)
    s = sub.add_parser("serve")
    s.add_argument("--link", default=os.environ.get("GSM_MODEM_LINK", "/dev/ttyUSB0"))
    d = sub.add_parser("deliver")
    d.add_argument("number")
    d.add_argument("text")
    sub.add_parser("sent")
    sub.add_parser("sim")
    sub.add_parser("reset")
    k = sub.add_parser("set")
    k.add_argument("key", choices=["credit", "part_price", "csq", "creg"])
    k.add_argument("value", type=int)
    a = ap.parse_args()
    store = Store(a.dir)
    if a.cmd == "serve":
        return serve(store, a.link)
    with store.edit() as st:
        if a.cmd == "deliver":
            print(" ".join(map(str, store_deliver(st, a.number, a.text))))
        elif a.cmd == "sent":
            for m in st["sent"]:
                print("%s\t%s" % (m["number"], esc(m["text"])))
        elif a.cmd == "sim":
            for idx in sorted(st["storage"], key=int):
                print("%s\t%d\t%s" % (idx, st["storage"][idx]["stat"], st["storage"][idx]["pdu"]))
        elif a.cmd == "reset":
            st.clear()
            st.update(json.loads(json.dumps(DEFAULTS)))
        elif a.cmd == "set":
            st[a.key] = a.value


if __name__ == "__main__":
    main()
