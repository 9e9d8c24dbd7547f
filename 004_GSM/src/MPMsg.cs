/*
 * Holds a message's data as plain get/set properties over private fields, with no validation or
 * conversion, so any value, null included, is stored and returned unchanged.
 */
namespace GSM
{
    class MPMsg
    {
        /// <summary>
        /// Every string field stays null until its property is set.
        /// </summary>
        private string m_SeriNo;
        private string m_PartNo;
        private string m_Body;
        private string m_SenderNo;
        private string m_TimeStamp;
        /// <summary>
        /// Starts false until set.
        /// </summary>
        private bool m_Proceed;

        public string SeriNo { get { return m_SeriNo; } set { m_SeriNo = value; } }
        public string PartNo { get { return m_PartNo; } set { m_PartNo = value; } }
        public string Body { get { return m_Body; } set { m_Body = value; } }
        public string SenderNo { get { return m_SenderNo; } set { m_SenderNo = value; } }
        public string TimeStamp { get { return m_TimeStamp; } set { m_TimeStamp = value; } }
        public bool Proceed { get { return m_Proceed; } set { m_Proceed = value; } }
    }
}
