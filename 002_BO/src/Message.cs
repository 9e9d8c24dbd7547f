/*
 * Holds one message with its body, sender, recipient, part number, server ID, type, acceptance
 * status and send state.
 */
namespace BO
{
    public class Message
    {
        public int MessageID { get; set; }
        public string MessageBody { get; set; }
        public string MessageFrom { get; set; }
        public string MessageTo { get; set; }
        /// <summary>
        /// A byte, so the part number ranges from 0 to 255.
        /// </summary>
        public byte MessagePart { get; set; }
        public int MessageServerID { get; set; }
        public MessageType MessageType { get; set; }
        public AcceptStatus AcceptStatus { get; set; }
        public bool IsSent { get; set; }
        /// <summary>
        /// Dates and times are separate strings, each pair with its own day-of-week value.
        /// </summary>
        public string SendDate { get; set; }
        public string SendTime { get; set; }
        public System.DayOfWeek SendDayOfWeek { get; set; }
        public string SentDate { get; set; }
        public string SentTime { get; set; }
        public System.DayOfWeek SentDayOfWeek { get; set; }
    }
}
