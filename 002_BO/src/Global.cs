/*
 * Declares the enums shared by the BO types.
 */
namespace BO
{
    #region Enums
    public enum ContactInfoType
    {
        
        Phone,
        CellPhone,
        EmailAddress,
        PostalAddress
    }
    public enum AcceptStatus
    {
        
        Accepted,
        NotAccepted,
        NotChecked,
        /// <summary>
        /// NotAccept is an alias with the same value as NotAccepted, so the two compare equal and
        /// one switch cannot list both. TemplateNoYetNotAgree aliases NotChecked in the same way.
        /// </summary>
        NotAccept = NotAccepted,
        TemplateNoYetNotAgree = NotChecked
    }
    public enum ActiveType
    {
        Active,
        Disable,
        Blocked
    }
    public enum MessageType
    {
        SendMessage,
        RecievedMessage,
        /// <summary>
        /// Outbox equals SendMessage. Likewise, Bill and NewBill below equal InvoiceRegister and
        /// InvoicePrint.
        /// </summary>
        Outbox = SendMessage,
    }
    public enum EventType
    {
        InvoiceRegister,
        InvoicePrint,
        Bill = InvoiceRegister,
        NewBill = InvoicePrint,
    }
    public enum MessageBoxDialogueType
    {
        MessageBox_OK,
        MessageBox_YesNo
    }
    public enum DialogueTypes
    {
        OK,
        YesNo
    }
    #endregion 
}
