// STAND-IN for the SMS web service (the "CyrimexService" SOAP host the proxies
// BLL.CyrimexSmsService and Cyrimex.CyrimexSmsService call). Not part of the program: a small
// SOAP 1.1 server on 127.0.0.1 (port 8731, the port of the endpoint in App.config) that does the
// service's work on its own state, kept in memory while it runs: accounts by userName (credit that
// every sent part uses up, private numbers, plan, profile, custom web-service setting), templates
// (approved at once; an update makes a new revision id), auto-responds, sent messages with server
// IDs, received messages (marked fetched once returned), number diverts. CheckSerialValidaty is the
// licence server: it always refuses (answers yesterday's date, i.e. expired).
// It dispatches on the name of the SOAP body element and answers in the namespace the request body
// used, fields in the order of the proxies' response body types.
// Requests of the stand-in's own (not of the real service), to set it up in a try or a test:
//   <AddAccount><userName/><credit/><planID/></AddAccount>                   -> 1, or -1 if it exists
//   <AddReceivedMessage><fromNumber/><toNumber/><body/></AddReceivedMessage> -> new message id
// Start: mono SmsService.exe [--port N] [userName:credit[:planID]]...
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Xml.Linq;

namespace SmsService
{
    public class Number { public int ID; public string Body, Name, Divert = ""; public Account Owner; }
    public class Account
    {
        public string UserName, FirstName = "", LastName = "", CellPhone = "", Email = "", Signature = "";
        public double Credit; public Plan Plan; public DateTime PlanEnd; public List<Number> Numbers = new List<Number>();
        public int CwsProvider; public string CwsUser, CwsPassword, CwsNumber;
    }
    public class Plan { public int ID, PricePerSms, PackageSms; public string Name; public double EnglishUnit; }
    public class Template { public int ID, Next; public bool Deleted; public string Body; public Account Owner; }
    public class AutoRespond { public int ID; public string Body, Keyword; public Number Number; public Account Owner; }
    public class Sent { public int ID; public string To, Body; public DateTime At; public Number From; public Account Owner; }
    public class Received { public int ID; public string From, To, Body; public DateTime At; public bool Fetched; public Account Owner; }

    public static class Program
    {
        /// <summary>
        /// The sale links that GetPlanListByUser builds point at a host in the reserved .example
        /// domain, which never resolves. Unlike the real service's links, they open no purchase
        /// page.
        /// </summary>
        const string Url = "http://www.sms.provider.example/";
        static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
        // Plan grade = ID; a custom web service needs grade 3 or above (FrmCustomWebService, -8).
        static readonly Plan[] Plans = {
            new Plan { ID = 1, Name = "طرح برنزی", PricePerSms = 150, PackageSms = 1000, EnglishUnit = 0.5 },
            new Plan { ID = 2, Name = "طرح نقره‌ای", PricePerSms = 130, PackageSms = 5000, EnglishUnit = 0.5 },
            new Plan { ID = 3, Name = "طرح طلایی", PricePerSms = 110, PackageSms = 20000, EnglishUnit = 0.5 },
            new Plan { ID = 4, Name = "طرح الماس", PricePerSms = 90, PackageSms = 100000, EnglishUnit = 0.5 } };
        static readonly string[] Providers = { "پنل پیامک ۱", "پنل پیامک ۲", "پنل پیامک ۳" };

        static readonly Dictionary<string, Account> Accounts = new Dictionary<string, Account>();
        static readonly List<Number> AllNumbers = new List<Number>();
        static readonly List<Template> Templates = new List<Template>();
        static readonly List<AutoRespond> Responds = new List<AutoRespond>();
        static readonly List<Sent> SentList = new List<Sent>();
        static readonly List<Received> Inbox = new List<Received>();
        static int lastId = 100;

        public static void Main(string[] args)
        {
            int port = 8731;
            for (int i = 0; i < args.Length; i++)
            {
                if (args[i] == "--port") { port = int.Parse(args[++i]); continue; }
                var p = args[i].Split(':');
                AddAccount(p[0], double.Parse(p[1], CultureInfo.InvariantCulture), p.Length > 2 ? int.Parse(p[2]) : 1);
            }
            Start(port);
            Console.WriteLine("SMS service stand-in listening on http://127.0.0.1:" + port + "/");
            Thread.Sleep(Timeout.Infinite);
        }

        public static HttpListener Start(int port)
        {
            var listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            new Thread(() =>
            {
                while (listener.IsListening)
                {
                    HttpListenerContext c;
                    try { c = listener.GetContext(); } catch { break; }
                    string answer; int status = 200;
                    try
                    {
                        string text = new StreamReader(c.Request.InputStream, Encoding.UTF8).ReadToEnd();
                        lock (Accounts) answer = Handle(XDocument.Parse(text).Descendants(Soap + "Body").First().Elements().First());
                    }
                    catch (Exception ex) { status = 500; answer = new XElement(Soap + "Fault", new XElement("faultcode", "soap:Client"), new XElement("faultstring", ex.Message)).ToString(SaveOptions.DisableFormatting); }
                    byte[] bytes = Encoding.UTF8.GetBytes("<?xml version=\"1.0\" encoding=\"utf-8\"?><soap:Envelope xmlns:soap=\"" + Soap.NamespaceName + "\"><soap:Body>" + answer + "</soap:Body></soap:Envelope>");
                    try
                    {
                        c.Response.StatusCode = status;
                        c.Response.KeepAlive = false;   // "Connection: close": no client reuses a connection the listener drops
                        c.Response.ContentType = "text/xml; charset=utf-8";
                        c.Response.ContentLength64 = bytes.Length;
                        c.Response.OutputStream.Write(bytes, 0, bytes.Length);
                        c.Response.Close();
                    }
                    catch (Exception) { }   // a client that went away must not stop the server
                }
            }) { IsBackground = true }.Start();
            return listener;
        }

        static int AddAccount(string userName, double credit, int planId)
        {
            if (Accounts.ContainsKey(userName)) return -1;
            var a = new Account { UserName = userName, Credit = credit, Plan = Plans.First(p => p.ID == planId), PlanEnd = DateTime.Today.AddYears(1) };
            var n = new Number { ID = ++lastId, Name = "شماره اختصاصی", Owner = a };
            n.Body = "3000" + (4000 + n.ID);
            a.Numbers.Add(n); AllNumbers.Add(n);
            Accounts[userName] = a;
            return 1;
        }

        // The request body: its element's local name is the operation; fields are read by local name.
        static XElement req;
        static XNamespace ns, itemNs;
        static XElement F(string name) => req.Elements().FirstOrDefault(e => e.Name.LocalName == name);
        static string S(string name) => F(name)?.Value;
        static int I(string name) => F(name) == null || F(name).Value == "" ? 0 : int.Parse(F(name).Value, CultureInfo.InvariantCulture);
        static List<string> A(string name) => F(name)?.Elements().Select(e => e.Value).ToList() ?? new List<string>();
        static Account User(string field) { var u = S(field); return u != null && Accounts.TryGetValue(u, out var a) ? a : null; }

        static string Handle(XElement body)
        {
            req = body; ns = body.Name.Namespace;
            itemNs = body.Descendants().Where(e => e.Parent != body).Select(e => e.Name.Namespace).FirstOrDefault() ?? ns;
            string op = body.Name.LocalName;
            var acc = User(op == "GetRecievedMessages" || op == "FollowMessage" || op == "SetCustomWebService" ? "UserID" : "userName");
            switch (op)
            {
                case "AddAccount":
                    return Reply(op, AddAccount(S("userName"), double.Parse(S("credit"), CultureInfo.InvariantCulture), F("planID") == null ? 1 : I("planID")));
                case "AddReceivedMessage":
                    {
                        var to = AllNumbers.First(n => n.Body == S("toNumber"));
                        var m = new Received { ID = ++lastId, From = S("fromNumber"), To = to.Body, Body = S("body"), At = DateTime.Now, Owner = to.Owner };
                        Inbox.Add(m);
                        var rule = Responds.FirstOrDefault(r => r.Number == to && string.Equals(r.Keyword.Trim(), m.Body.Trim(), StringComparison.OrdinalIgnoreCase));
                        if (rule != null) Send(to.Owner, to, rule.Body, new List<string> { m.From }, 0, out _);
                        if (to.Divert != "") Send(to.Owner, to, m.Body, new List<string> { to.Divert }, 0, out _);
                        return Reply(op, m.ID);
                    }
                case "GetUserInfo":
                    return Reply(op, acc == null ? -1 : 1, acc?.FirstName, acc?.LastName, acc?.CellPhone, acc?.Email, (byte)0,
                        acc == null ? 0 : (int)(acc.Credit * acc.Plan.PricePerSms), acc == null ? 0 : (int)acc.Credit, acc?.Plan.Name, acc?.Plan.ID ?? 0,
                        acc?.Plan.PricePerSms ?? 0, Nums(acc).Select(n => n.ID), Nums(acc).Select(n => n.Body), Nums(acc).Select(n => n.Name),
                        acc?.Signature, acc?.Plan.EnglishUnit ?? 0, acc == null ? 0 : Math.Max(0, (acc.PlanEnd - DateTime.Today).Days), acc != null);
                case "UpdateUserInfo":
                    if (acc == null) return Reply(op, -1);
                    acc.FirstName = S("firstName"); acc.LastName = S("lastName"); acc.CellPhone = S("cellPhone");
                    acc.Email = S("emailAddress"); acc.Signature = S("signature");
                    return Reply(op, 1);
                case "GetPrivateNumbers":
                case "GetPrivateNumbersFull":
                    return op == "GetPrivateNumbers"
                        ? Reply(op, acc == null ? -1 : 1, Nums(acc).Select(n => n.ID), Nums(acc).Select(n => n.Body), Nums(acc).Select(n => n.Name))
                        : Reply(op, acc == null ? -1 : 1, Nums(acc).Select(n => n.ID), Nums(acc).Select(n => n.Body), Nums(acc).Select(n => n.Name), Nums(acc).Select(n => n.Divert));
                case "SetDivertForNumber":
                    {
                        if (acc == null) return Reply(op, -1);
                        var n = acc.Numbers.FirstOrDefault(x => x.ID == I("numberID"));
                        if (n == null) return Reply(op, -2);
                        n.Divert = S("numberDivert") ?? "";
                        return Reply(op, 1);
                    }
                case "GetPlanListByUser":
                    return Reply(op, acc != null, Plans.Select(p => p.ID), Plans.Select(p => p.Name), Plans.Select(p => p.PricePerSms), Plans.Select(p => p.PackageSms),
                        Plans.Select(p => Url + "BuyPlan.aspx?plan=" + p.ID + "&months=6"), Plans.Select(p => Url + "BuyPlan.aspx?plan=" + p.ID + "&months=12"));
                case "GetTemplateListForUser":
                    {
                        var list = Templates.Where(t => t.Owner == acc && acc != null && !t.Deleted && t.Next == 0).ToList();
                        return Reply(op, acc == null ? -1 : 1, list.Select(t => t.ID), list.Select(t => t.Body), list.Select(t => (byte)0), list.Select(t => false));
                    }
                case "GetTemplateForUser":
                    {
                        int code = TemplateCode(acc, I("templateID"), out var t);
                        return Reply(op, code, t?.Body, (byte)0, false, t?.ID ?? I("templateID"));
                    }
                case "InsertTemplate":
                    {
                        if (acc == null) return Reply(op, -1);
                        if (string.IsNullOrEmpty(S("templateBody"))) return Reply(op, 0);
                        var t = new Template { ID = ++lastId, Body = S("templateBody"), Owner = acc };
                        Templates.Add(t);
                        return Reply(op, t.ID);
                    }
                case "UpdateTemplate":
                    {
                        int code = TemplateCode(acc, I("templateID"), out var t);
                        if (code != 1) return Reply(op, code);
                        var nt = new Template { ID = ++lastId, Body = S("templateBody"), Owner = acc };
                        Templates.Add(nt); t.Next = nt.ID;
                        return Reply(op, nt.ID);
                    }
                case "DeleteTemplate":
                    {
                        int code = TemplateCode(acc, I("templateID"), out var t);
                        if (code == 1) t.Deleted = true;
                        return Reply(op, code);
                    }
                case "GetAutoRespondListForUser":
                    {
                        var list = Responds.Where(r => r.Owner == acc && acc != null).ToList();
                        return Reply(op, acc == null ? -1 : 1, list.Select(r => r.ID), list.Select(r => r.Body), list.Select(r => r.Keyword),
                            list.Select(r => (byte)0), list.Select(r => r.Number.Body), list.Select(r => r.Number.ID));
                    }
                case "GetAutoRespond":
                    {
                        int code = RespondCode(acc, I("AutoRespondID"), out var r);
                        return Reply(op, code, r?.Keyword, (byte)0, r?.Body, r?.Number.ID ?? 0);
                    }
                case "InsertAutoRespond":
                    {
                        if (acc == null) return Reply(op, -2);
                        var n = acc.Numbers.FirstOrDefault(x => x.ID == I("NumberID"));
                        if (n == null || string.IsNullOrEmpty(S("InputParameter"))) return Reply(op, 0);
                        if (Responds.Any(x => x.Number == n && x.Keyword == S("InputParameter"))) return Reply(op, -1);
                        var r = new AutoRespond { ID = ++lastId, Body = S("AutoRespondBody"), Keyword = S("InputParameter"), Number = n, Owner = acc };
                        Responds.Add(r);
                        return Reply(op, r.ID);
                    }
                case "UpdateAutoRespond":
                    {
                        int code = RespondCode(acc, I("AutoRespondID"), out var r);
                        if (code != 1) return Reply(op, code);
                        var n = acc.Numbers.FirstOrDefault(x => x.ID == I("NumberID"));
                        if (n == null || Responds.Any(x => x != r && x.Number == n && x.Keyword == S("InputParameter"))) return Reply(op, 0);
                        r.Body = S("AutoRespondBody"); r.Keyword = S("InputParameter"); r.Number = n;
                        return Reply(op, 1);
                    }
                case "DeleteAutoRespond":
                    {
                        int code = RespondCode(acc, I("AutoRespondID"), out var r);
                        if (code == 1) Responds.Remove(r);
                        return Reply(op, code);
                    }
                case "SendSms":
                    {
                        if (acc == null) return Reply(op, -1, new int[0]);
                        var from = acc.Numbers.FirstOrDefault(x => x.ID == I("FromNumID"));
                        if (from == null) return Reply(op, -3, new int[0]);
                        bool ok = Send(acc, from, S("SmsBody"), A("ToNum"), I("MinNext"), out var ids);
                        return Reply(op, ok ? 1 : ids == null ? -8 : -7, ids ?? new List<int>());
                    }
                case "SendSmsTemplate":
                case "SendSmsTemplateWithBody":
                    {
                        if (acc == null) return Reply(op, -1, new int[0]);
                        var from = acc.Numbers.FirstOrDefault(x => x.ID == I("FromNumID"));
                        if (from == null) return Reply(op, -3, new int[0]);
                        if (TemplateCode(acc, I("TemplateID"), out var t) != 1) return Reply(op, -4, new int[0]);
                        string text = t.Body;
                        var names = A("MessageParam"); var values = A("ParamValues");
                        for (int i = 0; i < names.Count && i < values.Count; i++)
                            text = text.Replace(names[i].StartsWith("{") ? names[i] : "{" + names[i] + "}", values[i]);
                        bool ok = Send(acc, from, text, A("ToNum"), I("MinNext"), out var ids);
                        return Reply(op, ok ? 1 : ids == null ? -6 : -5, ids ?? new List<int>());
                    }
                case "GetRecievedMessages":
                    {
                        var list = Inbox.Where(m => m.Owner == acc && acc != null && !m.Fetched).ToList();
                        list.ForEach(m => m.Fetched = true);
                        return Reply(op, acc == null ? -1 : 1, list.Select(m => m.ID), list.Select(m => m.Body), list.Select(m => m.From), list.Select(m => m.To),
                            list.Select(m => m.At.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)), list.Select(m => m.At.ToString("HH:mm:ss", CultureInfo.InvariantCulture)),
                            list.Select(m => (byte)m.At.DayOfWeek));
                    }
                case "FollowMessage":
                    {
                        if (acc == null) return Reply(op, -1, null, null, null, (byte)0);
                        var m = SentList.FirstOrDefault(x => x.ID == I("MessageID") && x.Owner == acc);
                        if (m == null) return Reply(op, -2, null, null, null, (byte)0);
                        bool sent = m.At <= DateTime.Now;
                        return Reply(op, sent ? 1 : 0, "", sent ? m.At.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) : "",
                            sent ? m.At.ToString("HH:mm:ss", CultureInfo.InvariantCulture) : "", (byte)m.At.DayOfWeek);
                    }
                case "GetWebServiceProviderList":
                    return Reply(op, 1, Enumerable.Range(1, Providers.Length), Providers);
                case "SetCustomWebService":
                    {
                        if (acc == null) return Reply(op, -1);
                        if (I("CWSProviderID") < 1 || I("CWSProviderID") > Providers.Length) return Reply(op, -2);
                        if (Accounts.Values.Any(x => x != acc && x.CwsNumber == S("CWSNumber"))) return Reply(op, -5);
                        if (acc.Plan.ID < 3) return Reply(op, -8);
                        acc.CwsProvider = I("CWSProviderID"); acc.CwsUser = S("CWSUserName"); acc.CwsPassword = S("CWSPassword"); acc.CwsNumber = S("CWSNumber");
                        return Reply(op, 1);
                    }
                case "CheckSerialValidaty":
                    {
                        var pc = new PersianCalendar(); var d = DateTime.Today.AddDays(-1);
                        return Reply(op, pc.GetYear(d) + "/" + pc.GetMonth(d).ToString("00") + "/" + pc.GetDayOfMonth(d).ToString("00"));
                    }
            }
            throw new InvalidOperationException("Operation not served by the stand-in: " + op);
        }

        static IEnumerable<Number> Nums(Account a) => a?.Numbers ?? new List<Number>();

        // 1 = the user's current template t; -1 user not found, -2 not found, -3 another user's.
        static int TemplateCode(Account a, int id, out Template t)
        {
            var c = Templates.FirstOrDefault(x => x.ID == id);
            while (c != null && c.Next != 0) c = Templates.First(x => x.ID == c.Next);
            t = c;
            if (a == null) return -1;
            if (t == null || t.Deleted) { t = null; return -2; }
            return t.Owner == a ? 1 : -3;
        }

        static int RespondCode(Account a, int id, out AutoRespond r)
        {
            r = Responds.FirstOrDefault(x => x.ID == id);
            return a == null ? -1 : r == null ? -2 : r.Owner == a ? 1 : -3;
        }

        // Sends text to every number: parts of 70/67 characters (Persian, UCS-2) or 160/153 (Latin);
        // each part costs one credit unit, a Latin part the plan's English unit. ids = null when
        // there is nothing to send; false with ids = empty list when the credit is short.
        static bool Send(Account a, Number from, string text, List<string> to, int minNext, out List<int> ids)
        {
            ids = null;
            if (string.IsNullOrEmpty(text) || to.Count == 0 || to.Any(string.IsNullOrEmpty)) return false;
            bool unicode = text.Any(ch => ch > 127);
            int single = unicode ? 70 : 160, part = unicode ? 67 : 153;
            int parts = text.Length <= single ? 1 : (text.Length + part - 1) / part;
            double cost = parts * to.Count * (unicode ? 1 : a.Plan.EnglishUnit);
            ids = new List<int>();
            if (cost > a.Credit) return false;
            a.Credit -= cost;
            // Nothing leaves this process. Each number only gets a Sent record and an id, and
            // FollowMessage reports it sent once its At time (now plus MinNext minutes) has
            // passed. The real service instead hands the text to the phone network.
            foreach (var number in to)
            {
                var m = new Sent { ID = ++lastId, To = number, Body = text, At = DateTime.Now.AddMinutes(minNext), From = from, Owner = a };
                SentList.Add(m); ids.Add(m.ID);
            }
            return true;
        }

        // The response body element <opResponse> with the fields Result, then the outputs, in order;
        // a null string or list is left out (EmitDefaultValue=false), arrays carry their items.
        static string Reply(string op, params object[] values)
        {
            var names = Outputs.TryGetValue(op, out var n) ? (op + "Result," + n).Split(',') : new[] { op + "Result" };
            var e = new XElement(ns + (op + "Response"));
            for (int i = 0; i < values.Length; i++)
            {
                object v = values[i];
                if (v == null) continue;
                var f = new XElement(ns + names[i]);
                if (v is string s) f.Value = s;
                else if (v is IEnumerable list)
                    foreach (var item in list)
                        f.Add(new XElement(itemNs + (item is int ? "int" : item is byte ? "unsignedByte" : item is bool ? "boolean" : "string"), Text(item)));
                else f.Value = Text(v);
                e.Add(f);
            }
            return e.ToString(SaveOptions.DisableFormatting);
        }

        static string Text(object v) => v is bool b ? (b ? "true" : "false") : v is double d ? d.ToString("R", CultureInfo.InvariantCulture) : Convert.ToString(v, CultureInfo.InvariantCulture);

        // Output fields after XResult, in the order of the proxies' XResponseBody types.
        static readonly Dictionary<string, string> Outputs = new Dictionary<string, string>
        {
            ["GetUserInfo"] = "firstName,lastName,cellPhone,emailAddress,status,balance,remainingSmsCount,planName,planID,pricePerUnit,numbersID,numbersBody,numbersName,signature,englishUnit,remainDays,SignatureAccepted",
            ["GetPrivateNumbers"] = "numbersID,numbersBody,numbersName",
            ["GetPrivateNumbersFull"] = "numbersID,numbersBody,numbersName,numbersDivert",
            ["GetPlanListByUser"] = "plansID,plansName,plansPPS,plansPAC,saleUrl6,saleUrl12",
            ["GetTemplateListForUser"] = "templateID,templateBody,templateStatus,templateIsGlobal",
            ["GetTemplateForUser"] = "templateBody,templateStatus,templateIsGlobal,TemplateServerID",
            ["GetAutoRespondListForUser"] = "autoRespondID,autoRespondBody,inputParameter,respondStatus,number,numberID",
            ["GetAutoRespond"] = "InpuParameter,AcceptStatus,ResponseBody,NumberID",
            ["SendSms"] = "ServerID", ["SendSmsTemplate"] = "ServerID", ["SendSmsTemplateWithBody"] = "ServerID",
            ["GetRecievedMessages"] = "MessagesID,MessagesBody,MessagesFrom,MessagesTo,SendDate,SendTime,SendDayOfWeek",
            ["FollowMessage"] = "NotAcceptReason,SentDate,SentTime,DayOfWeek",
            ["GetWebServiceProviderList"] = "WSPID,WSPTitle",
        };
    }
}
