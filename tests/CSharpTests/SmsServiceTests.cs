using System;
using BLL.CyrimexSmsService;
using Xunit;

// Mono's WCF reads its configuration unsafely from parallel threads: one test at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace CSharpTests
{
    /// <summary>BLL's web-service client (created from App.config, as TableInfo does) against the stand-in.</summary>
    public class SmsServiceTests
    {
        readonly CyrimexServiceSoapClient client = new CyrimexServiceSoapClient();
        /// <summary>
        /// The "N" format gives 32 hex digits without dashes, so every instance has a new, unused
        /// user.
        /// </summary>
        readonly string user = "u" + Guid.NewGuid().ToString("N");

        int NewAccount(int credit, out string numberBody)
        {
            SmsStandIn.Post($"<AddAccount><userName>{user}</userName><credit>{credit}</credit></AddAccount>");
            ArrayOfInt ids = new ArrayOfInt(); ArrayOfString bodies = new ArrayOfString(), names = new ArrayOfString();
            Assert.Equal(1, client.GetPrivateNumbers(user, ref ids, ref bodies, ref names));
            numberBody = bodies[0];
            return ids[0];
        }

        [Fact]
        public void SendSmsUsesUpCreditAndAnswersMinus7WhenItRunsOut()
        {
            // Credit 3 worked through: two recipients use 2, leaving 1. Sending to two again is
            // refused with -7. One recipient uses the last unit, after which even one recipient
            // gets -7.
            int from = NewAccount(3, out _);
            var two = new ArrayOfString { "09121234567", "09351234567" };
            Assert.Equal(1, client.SendSms(user, from, "سلام", two, 0, out ArrayOfInt serverIds));
            Assert.Equal(2, serverIds.Count);
            // Each recipient gets its own server id.
            Assert.NotEqual(serverIds[0], serverIds[1]);
            Assert.Equal(-7, client.SendSms(user, from, "سلام", two, 0, out serverIds));
            Assert.Equal(1, client.SendSms(user, from, "سلام", new ArrayOfString { "09121234567" }, 0, out serverIds));
            Assert.Equal(-7, client.SendSms(user, from, "سلام", new ArrayOfString { "09121234567" }, 0, out serverIds));
        }

        [Fact]
        public void TemplateInsertReadUpdateDelete()
        {
            NewAccount(0, out _);
            int id = client.InsertTemplate(user, "{نام} عزیز، فاکتور شما ثبت شد");
            Assert.True(id > 0);
            Assert.Equal(1, client.GetTemplateForUser(user, id, out string body, out byte status, out bool isGlobal, out int serverId));
            Assert.Equal(("{نام} عزیز، فاکتور شما ثبت شد", (byte)0, false, id), (body, status, isGlobal, serverId));
            // An update returns a new server id. Reading by the old id afterwards still finds the
            // template and reports the new id as its serverId.
            int newId = client.UpdateTemplate(user, id, "متن تازه");
            Assert.True(newId > 0);
            client.GetTemplateForUser(user, id, out body, out status, out isGlobal, out serverId);
            Assert.Equal(("متن تازه", newId), (body, serverId));
            Assert.Equal(1, client.DeleteTemplate(user, newId));
            // After deletion, a lookup by the new id answers -2.
            Assert.Equal(-2, client.GetTemplateForUser(user, newId, out body, out status, out isGlobal, out serverId));
        }

        [Fact]
        public void ReceivedMessageIsFetchedOnce()
        {
            // The account's number text is used as the recipient, so the posted message belongs to
            // this user.
            NewAccount(0, out string number);
            SmsStandIn.Post($"<AddReceivedMessage><fromNumber>09121234567</fromNumber><toNumber>{number}</toNumber><body>سلام</body></AddReceivedMessage>");
            ArrayOfInt ids = new ArrayOfInt(); ArrayOfString bodies = new ArrayOfString(), from = new ArrayOfString(), to = new ArrayOfString(), dates = new ArrayOfString(), times = new ArrayOfString();
            ArrayOfUnsignedByte days = new ArrayOfUnsignedByte();
            Assert.Equal(1, client.GetRecievedMessages(user, ref ids, ref bodies, ref from, ref to, ref dates, ref times, ref days));
            Assert.Equal(("سلام", "09121234567", number), (bodies[0], from[0], to[0]));
            Assert.Single(ids);
            // A second fetch returns nothing, so each received message is handed out only once.
            client.GetRecievedMessages(user, ref ids, ref bodies, ref from, ref to, ref dates, ref times, ref days);
            Assert.Empty(ids);
        }
    }
}
