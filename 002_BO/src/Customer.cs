/*
 * Holds a customer's ID, name, national and economic codes, and postal address.
 */
namespace BO
{
    public class Customer
    {
        public int CustomerID { get; set; }
        public string FirstName { get; set; }
        public string LastName { get; set; }
        public string NationalCode { get; set; }
        public string EconomicNumber { get; set; }
        public string State { get; set; }
        public string City { get; set; }
        public string Address { get; set; }
        /// <summary>
        /// Kept as a string so leading zeros survive.
        /// </summary>
        public string PostalCode { get; set; }
    }
}
