/// <summary>
/// Holds the user-facing Persian message texts that the manager classes put into
/// MethodResult.Message, with ERR_ names for failures and MSG_ names for success. The fields are
/// public static but not readonly, so any code can replace a text at run time.
/// </summary>
public static class Consts
{
    public static string ERR_AlreadyMobalegh = "کد ملي مبلغ قبلا ثبت شده است";
    public static string ERR_AlreadyRegistered = "اطلاعات وارد شده قبلا ثبت شده است";
    public static string ERR_AlreadyTalabe = "کد ملي طلبه قبلا ثبت شده است";
    public static string ERR_Deleting = "خطا در حذف اطلاعات";
    public static string ERR_NotValidEntry = "خطا! مقادیر ورودی ورودی معتبر نیستند";
    public static string ERR_NotRemoval = "حذف امکان پذير نميباشد";
    public static string ERR_NotValidMinMax = "مقادير وارد شده براي کوچکتر و بزرگتر صحيح نمي باشند";
    public static string ERR_NotValidNationalCode = "کد ملی وارد شده معتبر نمی باشد";
    public static string ERR_RetryEnterData = "اطلاعات شما ثبت نشد لطفا مجدداً وارد نماييد";
    public static string MSG_SuccessfullyDeleted = "اطلاعات مورد نظر حذف شد";
    public static string MSG_SuccessfullyInserted = "اطلاعات شما با موفقيت ثبت شد";
    public static string MSG_SuccessfullyUpdated = "اطلاعات شما با موفقيت بروزرساني شد";
}
