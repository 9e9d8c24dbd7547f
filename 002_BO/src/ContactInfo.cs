/*
 * Holds one piece of contact data for a Customer as free text. ContactInfoType tells whether it is
 * a phone, cell phone, email address or postal address.
 */
namespace BO
{
    public class ContactInfo
    {
        private int _contactInfoId;
        /// <summary>
        /// The content is not checked against the type, so any string, including null, is stored.
        /// </summary>
        private string _contactInfoContent;
        private Customer _customer;
        private ContactInfoType _contactInfoType;

        public int ContactInfoID
        {
            get { return _contactInfoId; }
            set { _contactInfoId = value; }
        }
        public string ContactInfoContent
        {
            get { return _contactInfoContent; }
            set { _contactInfoContent = value; }
        }
        public Customer Customer
        {
            get { return _customer; }
            set { _customer = value; }
        }
        public ContactInfoType ContactInfoType
        {
            get { return _contactInfoType; }
            set { _contactInfoType = value; }
        }
    }
}
