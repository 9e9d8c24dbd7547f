/*
 * Holds one message template: its name and body, an AcceptStatus, a local ID, a server ID, and
 * whether it is global. The properties only store and return their fields.
 */
namespace BO
{
    public class Template
    {
        
        private string _messageBody;
        /// <summary>
        /// Until it is set, this holds Accepted, the enum's first value (0). A new template is
        /// therefore not NotChecked unless that status is assigned.
        /// </summary>
        private AcceptStatus _acceptStatus;
        private int _templateID;
        private int _templateServerID;
        private string _templateName;
        private bool _isGlobal;

        public string MessageBody
        {
            get { return _messageBody; }
            set { _messageBody = value; }
        }
        public AcceptStatus AcceptStatus
        {
            get { return _acceptStatus; }
            set { _acceptStatus = value; }
        }
        public int TemplateID
        {
            get { return _templateID; }
            set { _templateID = value; }
        }
        public int TemplateServerID
        {
            get { return _templateServerID; }
            set { _templateServerID = value; }
        }
        public string TemplateName
        {
            get { return _templateName; }
            set { _templateName = value; }
        }
        public bool IsGlobal
        {
            get { return _isGlobal; }
            set { _isGlobal = value; }
        }
    }
}
