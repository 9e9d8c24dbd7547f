/*
 * Wraps the DAL.SettingDB calls for setting records. Each write's outcome becomes a MethodResult
 * whose ID is a status code and whose Message is a matching text from Consts. Reads are handed
 * straight back from the data layer.
 */
namespace BLL
{
    public class SettingManager
    {
        public static MethodResult Delete(int id, int userId)
        {
            MethodResult rst = new MethodResult();
            // The boolean from the data layer becomes ID 1 with the deleted message, or ID 0 with
            // the deleting error.
            if (DAL.SettingDB.Delete(id))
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

        public static BO.SettingList GetAllList()
        {
            return DAL.SettingDB.GetAllList();
        }

        public static BO.Setting GetItem(int id)
        {
            return DAL.SettingDB.GetItem(id);
        }

        public static MethodResult Insert(BO.Setting Setting, int userId)
        {
            MethodResult rst = new MethodResult();
            rst.ID = DAL.SettingDB.Insert(Setting);
            // ID keeps the data layer's return value as it is. Only the three EnumUser codes below
            // count as failures; any other value falls to the default and reports a successful
            // insert.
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

        public static MethodResult Update(BO.Setting Setting, int userId)
        {
            MethodResult rst = new MethodResult();
            rst.ID = DAL.SettingDB.Update(Setting);
            // Unlike Insert there is no default branch, so a return code other than these three
            // leaves Message as the new MethodResult set it.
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
