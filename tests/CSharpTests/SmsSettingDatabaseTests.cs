/*
 * Runs the BLL managers against a fresh copy of the built smsSetting.mdb for every test. The DAL
 * opens the database by a relative name, so the constructor copies the file into a new temp folder
 * and makes that the current directory. Dispose restores the old directory and deletes the folder.
 * Each test therefore starts from the built database's contents, for example with no unsubscribed
 * numbers. The tests change the process-wide current directory and belong to the
 * "CurrentDirectory" collection.
 */
using System;
using System.IO;
using BLL;
using BO;
using Xunit;

namespace CSharpTests
{
    /// <summary>
    /// The BLL managers against a copy of the built smsSetting.mdb. The DAL opens "SmsSetting.mdb"
    /// in the current folder, as the program does in its own folder.
    /// </summary>
    [Collection("CurrentDirectory")]
    public class SmsSettingDatabaseTests : IDisposable
    {
        /// <summary>
        /// Saved so Dispose can put the process back where it was.
        /// </summary>
        readonly string _oldDirectory = Environment.CurrentDirectory;
        /// <summary>
        /// A new GUID per test instance, so no test sees another's inserts.
        /// </summary>
        readonly string _folder = Path.Combine(Path.GetTempPath(), "smsdb" + Guid.NewGuid().ToString("N"));

        public SmsSettingDatabaseTests()
        {
            Directory.CreateDirectory(_folder);
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "smsSetting.mdb"), Path.Combine(_folder, "smsSetting.mdb"));
            // DAL.AppUtils.WriteLog logs OLE DB errors to c:\BellelixLog.txt; under MONO_IOMAP that is
            // c:/BellelixLog.txt in the current folder.
            Directory.CreateDirectory(Path.Combine(_folder, "c:"));
            // Set only after the copy and the log folder exist, so the DAL finds both relative to
            // the new folder.
            Environment.CurrentDirectory = _folder;
        }

        public void Dispose()
        {
            // Restored before deletion so the process no longer works inside the folder being
            // removed.
            Environment.CurrentDirectory = _oldDirectory;
            Directory.Delete(_folder, true);
        }

        [Fact]
        public void UnsubscribedNumberIsStoredFoundAndDeleted()
        {
            // With no rows, GetAllList returns null rather than an empty list.
            Assert.Null(UnsubscribeManager.GetAllList());
            var inserted = UnsubscribeManager.Insert(new Unsubscribe { CellPhone = "09121234567" }, 1);
            Assert.Equal(Consts.MSG_SuccessfullyInserted, inserted.Message);
            Unsubscribe found = UnsubscribeManager.GetItemByCellPhone("09121234567");
            Assert.Equal(inserted.ID, found.UnsubscribeID);
            Assert.Single(UnsubscribeManager.GetAllList());
            // A successful delete reports ID 1.
            Assert.Equal(1, UnsubscribeManager.Delete(found.UnsubscribeID, 1).ID);
            Assert.Null(UnsubscribeManager.GetItemByCellPhone("09121234567"));
        }

        [Fact]
        public void NumberLongerThanItsColumnIsRefused()
        {
            // Jet refuses text longer than the column; SqlHelper turns the OleDbException into -1.
            var result = UnsubscribeManager.Insert(new Unsubscribe { CellPhone = new string('9', 21) }, 1);
            // The refused insert comes back as ID -1 with ERR_AlreadyRegistered as its message,
            // and no row is stored, as the null list below shows.
            Assert.Equal(-1, result.ID);
            Assert.Equal(Consts.ERR_AlreadyRegistered, result.Message);
            Assert.Null(UnsubscribeManager.GetAllList());
        }

        [Fact]
        public void ReceivedAndSentMessagesAreListedApart()
        {
            // Only the received message sets SendDayOfWeek, and only the sent one sets IsSent and
            // MessagePart. Each list is then checked to carry back its own values and no one
            // else's.
            var received = new Message { MessageBody = "سلام", MessageFrom = "0912", MessageTo = "", MessageType = MessageType.RecievedMessage, SendDate = "1403/01/02", SendTime = "10:00:00", SentDate = "", SentTime = "", SendDayOfWeek = DayOfWeek.Friday };
            var sent = new Message { MessageBody = "متن", MessageFrom = "", MessageTo = "0935", MessageType = MessageType.SendMessage, IsSent = true, MessagePart = 2, SendDate = "1403/01/03", SendTime = "11:00:00", SentDate = "", SentTime = "" };
            Assert.True(MessageManager.Insert(received, 1).ID > 0);
            int sentId = MessageManager.Insert(sent, 1).ID;

            // GetRecievedList and GetSentList each hold exactly one message, so the two are split
            // by MessageType. The received one reads IsSent as false because it was never set.
            Message r = Assert.Single(MessageManager.GetRecievedList());
            Assert.Equal("سلام", r.MessageBody);
            Assert.False(r.IsSent);
            Assert.Equal(DayOfWeek.Friday, r.SendDayOfWeek);
            Message s = Assert.Single(MessageManager.GetSentList());
            Assert.Equal(sentId, s.MessageID);
            Assert.True(s.IsSent);
            Assert.Equal(2, s.MessagePart);
        }

        [Fact]
        public void NewestReceivedMessageIsListedFirst()
        {
            // Rows are inserted oldest first, so the newest-first order in the list comes from the
            // query, not from insertion order.
            foreach (string day in new[] { "1403/01/02", "1403/01/03" })
                MessageManager.Insert(new Message { MessageBody = day, MessageFrom = "0912", MessageTo = "", MessageType = MessageType.RecievedMessage, SendDate = day, SendTime = "10:00:00", SentDate = "", SentTime = "" }, 1);
            Assert.Equal("1403/01/03", MessageManager.GetRecievedList()[0].SendDate);
        }

        [Fact]
        public void AutoMessagesCloserThanTheIntervalAreInvalid()
        {
            // Two InvoiceRegister auto messages are stored, at delays 0 and 2000 minutes.
            Assert.True(AutoMessageManager.Insert(new AutoMessage { DelayInMinutes = 0, EventType = EventType.InvoiceRegister, Template = new Template { TemplateServerID = 7 } }, 1).ID > 0);
            Assert.True(AutoMessageManager.Insert(new AutoMessage { DelayInMinutes = 2000, EventType = EventType.InvoiceRegister, Template = new Template { TemplateServerID = 8 } }, 1).ID > 0);

            // With an interval of 720, delay 500 is only 500 from 0, so it is invalid. Delay 1000
            // is 1000 from both 0 and 2000, so it is valid. InvoicePrint has no stored entries to
            // clash with, so 500 is valid there.
            Assert.False(AutoMessageManager.autoMessageIntervalValid(new AutoMessage { DelayInMinutes = 500, EventType = EventType.InvoiceRegister }, 720));
            Assert.True(AutoMessageManager.autoMessageIntervalValid(new AutoMessage { DelayInMinutes = 1000, EventType = EventType.InvoiceRegister }, 720));
            Assert.True(AutoMessageManager.autoMessageIntervalValid(new AutoMessage { DelayInMinutes = 500, EventType = EventType.InvoicePrint }, 720));
            // 8 is the TemplateServerID given to the second insert, and the lookup returns that
            // entry's 2000-minute delay.
            Assert.Equal(2000, AutoMessageManager.GetItemByTemplateID(8).DelayInMinutes);
        }
    }
}
