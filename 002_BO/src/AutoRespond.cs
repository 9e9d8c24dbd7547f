/*
 * Holds one auto-respond entry: a parameter, the response body tied to it, a deleted flag, an
 * AcceptStatus and the number it belongs to. The entry keeps a local ID and a server ID for
 * itself, and a string number with that number's server ID. The properties only store and return
 * values, with no checks.
 */
namespace BO
{
    public class AutoRespond
    {
        private int _autoRespondId;
        private int _autoRespondServerId;
        private string _parameter;
        private string _respondBody;
        /// <summary>
        /// Deleted is only a flag. Setting it does not remove the entry from any list.
        /// </summary>
        private bool _deleted;
        /// <summary>
        /// Until it is set, this holds Accepted, the enum's zero value. A new instance therefore
        /// does not start as NotChecked.
        /// </summary>
        private AcceptStatus _acceptStatus;
        /// <summary>
        /// This is a plain string, not the Number class. The related server ID is kept separately
        /// in NumberServerID.
        /// </summary>
        private string _number;
        private int _numberServerId;
        public int AutoRespondID
        {
            get { return _autoRespondId; }
            set { _autoRespondId = value; }
        }
        public int AutoRespondServerID
        {
            get { return _autoRespondServerId; }
            set { _autoRespondServerId = value; }
        }
        public string Parameter
        {
            get { return _parameter; }
            set { _parameter = value; }
        }
        public string RespondBody
        {
            get { return _respondBody; }
            set { _respondBody = value; }
        }
        public bool Deleted
        {
            get { return _deleted; }
            set { _deleted = value; }
        }
        public AcceptStatus AcceptStatus
        {
            get { return _acceptStatus; }
            set { _acceptStatus = value; }
        }
        public string Number
        {
            get { return _number; }
            set { _number = value; }
        }
        public int NumberServerID
        {
            get { return _numberServerId; }
            set { _numberServerId = value; }
        }
    }

}
