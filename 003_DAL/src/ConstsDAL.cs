    /// <summary>
    /// ثوابت مربوط به لایه دسترسی به داده
    /// </summary>
    public static class ConstsDAL
    {

        /// <summary>
        /// استفاده برای زمانی که می خواهیم یک دیتاتایم را به رشته ای تبدیل کنیم
        /// </summary>
        public const string ShortDateFormat = "yyyy-MM-dd HH:mm:ss";

        /// <summary>
        /// Callers append the table name straight after SP_SELECTALL, so its trailing space is
        /// needed. SP_SELECTBYPRIMARYID has no trailing space, so the caller must supply one.
        /// </summary>
        public const string SP_DELETE = "DELETE FROM  @className WHERE  @className + 'ID'=@PrimaryID";

        public const string SP_SELECTWHERE = "sp__selectWhere";

        public const string SP_SELECTBYID = "sp__selectById";

        public const string SP_SELECTALL = "SELECT * FROM ";

        public const string SP_SELECTBYPRIMARYID = "SELECT * FROM";
    }
