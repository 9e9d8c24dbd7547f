/*
 * Records one unsubscribed cell phone with its ID. The phone is stored as a string without checks.
 */
namespace BO
{
    public class Unsubscribe
    {
        private string _cellphone;
        private int _unsubscribeId;

        public string CellPhone
        {
            get { return _cellphone; }
            set { _cellphone = value; }
        }
        public int UnsubscribeID
        {
            get { return _unsubscribeId; }
            set { _unsubscribeId = value; }
        }
    }
}
