/*
 * Applies the same status-code pattern to system messages. Each write calls DAL.SystemMessageDB,
 * stores the returned code or a 1/0 flag in MethodResult.ID and picks a Consts text for Message.
 * GetAllList and GetItem return the data layer's objects unchanged.
 */
namespace BLL
{
    public class SystemMessageManager
    {
        public static MethodResult Delete(int id, int userId)
        {
            MethodResult rst = new MethodResult();
            // A true result gives ID 1 with the deleted message; a false one gives ID 0 with the
            // deleting error.
            if (DAL.SystemMessageDB.Delete(id))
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

        public static BO.SystemMessageList GetAllList()
        {
            return DAL.SystemMessageDB.GetAllList();
        }

        public static BO.SystemMessage GetItem(int id)
        {
            return DAL.SystemMessageDB.GetItem(id);
        }

        public static MethodResult Insert(BO.SystemMessage SystemMessage, int userId)
        {
            MethodResult rst = new MethodResult();
            rst.ID = DAL.SystemMessageDB.Insert(SystemMessage);
            // Codes are compared against EnumUser members cast to int. A return that matches none
            // of AlreadyRegistered, InValidEntry or Error is reported as inserted, with that value
            // left in ID.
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

        public static MethodResult Update(BO.SystemMessage SystemMessage, int userId)
        {
            MethodResult rst = new MethodResult();
            rst.ID = DAL.SystemMessageDB.Update(SystemMessage);
            // InValidEntry is not handled here and there is no default, so only AlreadyRegistered,
            // Error and SuccessfullyUpdated set a Message. Any other code keeps the message the
            // MethodResult constructor gave it.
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
