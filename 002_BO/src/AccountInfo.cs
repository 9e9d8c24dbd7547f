/*
 * Carries a user's account details: name, contact, signature and its acceptance, current plan with
 * unit price, remaining SMS count and days, and the user's numbers.
 */
namespace BO
{
    public class AccountInfo
    {
        public string FirstName { get; set; }
        public string LastName { get; set; }
        public string CellPhone { get; set; }
        public string EmailAddress { get; set; }
        public string Signature { get; set; }
        public bool SignatureAccepted { get; set; }
        public string PlanName { get; set; }
        public int PlanID { get; set; }
        public int PricePerUnit { get; set; }
        public double englishUnit { get; set; }
        public int RemainingSmsCount { get; set; }
        public int RemainDays { get; set; }
        /// <summary>
        /// Starts as a new NumberList, not null, so callers can add to it directly.
        /// </summary>
        public NumberList Numbers { get; set; } = new NumberList();
    }
}
