/*
 * Maps unsubscribe records between callers and DAL.UnsubscribeDB. Lookups by id or by cell phone
 * return the data layer's objects directly. Delete, Insert and Update translate the data layer's
 * result into a MethodResult code plus a Consts message.
 */
namespace BLL
{
    public class UnsubscribeManager
    {
        public static MethodResult Delete(int id, int userId)
        {
            MethodResult rst = new MethodResult();
            // Delete reduces the data layer's boolean to ID 1 or 0, each with its own message.
            if (DAL.UnsubscribeDB.Delete(id))
            {
                rst.ID = 1;
                rst.Message = Consts.MSG_SuccessfullyDeleted;
            }
            else
            {
                rst.ID = 0;
                rst.Message = Consts.ERR_Deleting;
            }
            return rst;
        }

        public static BO.UnsubscribeList GetAllList()
        {
            return DAL.UnsubscribeDB.GetAllList();
        }

        public static BO.Unsubscribe GetItem(int id)
        {
            return DAL.UnsubscribeDB.GetItem(id);
        }
        /// <summary>
        /// The phone string is passed to the data layer as given, with no trimming or format check
        /// here.
        /// </summary>
        public static BO.Unsubscribe GetItemByCellPhone(string CellPhone)
        {
            return DAL.UnsubscribeDB.GetItemByCellPhone(CellPhone);
        }
        public static MethodResult Insert(BO.Unsubscribe Unsubscribe, int userId)
        {
            MethodResult rst = new MethodResult();
            rst.ID = DAL.UnsubscribeDB.Insert(Unsubscribe);
            // Any code other than the three EnumUser failure values takes the default branch and
            // is reported as a successful insert.
            switch (rst.ID)
            {
                case (int)EnumUser.AlreadyRegistered:
                    rst.Message = Consts.ERR_AlreadyRegistered;
                    break;
                case (int)EnumUser.InValidEntry:
                    rst.Message = Consts.ERR_NotValidEntry;
                    break;
                case (int)EnumUser.Error:
                    rst.Message = Consts.ERR_RetryEnterData;
                    break;
                default:
                    rst.Message = Consts.MSG_SuccessfullyInserted;
                    break;
            }
            return rst;
        }

        public static MethodResult Update(BO.Unsubscribe Unsubscribe, int userId)
        {
            MethodResult rst = new MethodResult();
            rst.ID = DAL.UnsubscribeDB.Update(Unsubscribe);
            // With no default case, a code outside AlreadyRegistered, Error and
            // SuccessfullyUpdated, such as InValidEntry, sets no Message here.
            switch (rst.ID)
            {
                case (int)EnumUser.AlreadyRegistered:
                    rst.Message = Consts.ERR_AlreadyRegistered;
                    break;
                case (int)EnumUser.Error:
                    rst.Message = Consts.ERR_RetryEnterData;
                    break;
                case (int)EnumUser.SuccessfullyUpdated:
                    rst.Message = Consts.MSG_SuccessfullyUpdated;
                    break;
            }
            return rst;
        }
    }
}
