namespace BLL
{
    /// <summary>
    /// Result codes in MethodResult.ID, the same codes the data layer returns (see
    /// AccountInfoManager): 0 retry, -1 already registered, -2 invalid entry, 1 updated.
    /// </summary>
    public enum EnumUser
    {
        InValidEntry = -2,
        AlreadyRegistered = -1,
        Error = 0,
        SuccessfullyUpdated = 1,
        SuccessfullyDeleted = 2
    }
}
