/*
 * Holds a number's body text, a name and an ID, stored as plain properties without checks.
 */
namespace BO
{
    public class Number
    {
        private string _numberName;
        private int _numberId;
        private string _numberBody;

        public int NumberID
        {
            get { return _numberId; }
            set { _numberId = value; }
        }
        /// <summary>
        /// The body is kept as a string, so leading zeros and symbols stay exactly as given.
        /// </summary>
        public string NumberBody
        {
            get { return _numberBody; }
            set { _numberBody = value; }
        }
        public string NumberName
        {
            get { return _numberName; }
            set { _numberName = value; }
        }
    }

}
