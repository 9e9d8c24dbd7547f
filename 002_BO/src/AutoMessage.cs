/*
 * Holds one automatic message rule: the EventType that it is tied to, the Template it uses, a
 * delay in minutes, and a flag restricting it to new customers. Every property only stores and
 * returns its field, with no checks.
 */
namespace BO
{
    public class AutoMessage
    {
        private int _autoMessageId;
        private EventType _eventType;
        private Template _template;
        /// <summary>
        /// The delay is stored as given, with no range check, so zero or negative values are
        /// accepted.
        /// </summary>
        private int _delayInMinutes;
        private bool _onlyNewCustomers;

        public int AutoMessageID
        {
            get { return _autoMessageId; }
            set { _autoMessageId = value; }
        }
        public EventType EventType
        {
            get { return _eventType; }
            set { _eventType = value; }
        }
        public Template Template
        {
            get { return _template; }
            set { _template = value; }
        }
        public int DelayInMinutes
        {
            get { return _delayInMinutes; }
            set { _delayInMinutes = value; }
        }
        public bool OnlyNewCustomers
        {
            get { return _onlyNewCustomers; }
            set { _onlyNewCustomers = value; }
        }
    }
}
