namespace GSM
{
    /// <summary>
    /// Status codes of the Messages table: 0 queued, 1 sent, 3 received, 5 being sent.
    /// </summary>
    public enum MessageStatus
    {
        NOTSENDED = 0,
        SENDED = 1,
        NA = 2,
        RECEIVED = 3,
        DELIVERED = 4,
        PROCESSING = 5
    }
}
