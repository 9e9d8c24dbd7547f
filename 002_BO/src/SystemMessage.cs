/*
 * Holds one system message: its subject and body, a local ID, a server ID and a viewed flag. The
 * properties store and return values without checks.
 */
namespace BO
{
    public class SystemMessage
    {
        private int _systemMessageID;
        private string _messageBody;
        private string _messageSubject;
        private int _messageServerID;
        /// <summary>
        /// A bool field defaults to false, so a new instance reads as not viewed until the flag is
        /// set.
        /// </summary>
        private bool _viewed;

        public int SystemMessageID
        {
            get { return _systemMessageID; }
            set { _systemMessageID = value; }
        }
        public string MessageBody 
        {
            get { return _messageBody; }
            set { _messageBody = value; }
        }
        public string MessageSubject
        {
            get { return _messageSubject; }
            set { _messageSubject = value; }
        }
        public int MessageServerID
        {
            get { return _messageServerID; }
            set { _messageServerID = value; }
        }
        public bool Viewed
        {
            get { return _viewed; }
            set { _viewed = value; }
        }
    }

}
