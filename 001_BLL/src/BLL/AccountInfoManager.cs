/*
 * Turns the outcomes of DAL.AccountInfoDB calls for account info records into MethodResult values,
 * each pairing a numeric ID with a Consts message a caller can show. Delete maps the data layer's
 * true or false onto 1 or 0. Insert and Update pass the data layer's status code through as ID and
 * pick the message by comparing that code with EnumUser values. The list and item reads return the
 * data layer's objects unchanged.
 */
using BO;

namespace BLL
{
    public class AccountInfoManager
    {
        public static MethodResult Delete(int id, int userId)
        {
            MethodResult result = new MethodResult();
            // Success gives ID 1 with the deleted message, failure gives ID 0 with the deleting
            // error; no exception is caught here.
            if (DAL.AccountInfoDB.Delete(id))
            {
                result.ID = 1;
                result.Message = Consts.MSG_SuccessfullyDeleted;
            }
            else
            {
                result.ID = 0;
                result.Message = Consts.ERR_Deleting;
            }
            return result;
        }

        public static AccountInfoList GetAllList()
        {
            return DAL.AccountInfoDB.GetAllList();
        }        
        public static AccountInfo GetItem(int id)
        {
            return DAL.AccountInfoDB.GetItem(id);
        }
        
        public static MethodResult Insert(AccountInfo AccountInfo, int userId)
        {//id:  0 -> retry enter data    -1 -> username already exist   -2 -> entries is not valid  >0 -> Successfull
            MethodResult result = new MethodResult();
            result.ID = DAL.AccountInfoDB.Insert(AccountInfo);

            // Any code that matches none of the three EnumUser cases falls to default and gets the
            // inserted message, including every positive new record ID.
            switch (result.ID)
            {
                case (int)EnumUser.AlreadyRegistered:
                    result.Message = Consts.ERR_AlreadyRegistered;;
                    break;
                case (int)EnumUser.InValidEntry:
                    result.Message = Consts.ERR_NotValidEntry;;
                    break;
                case (int)EnumUser.Error:
                    result.Message = Consts.ERR_RetryEnterData;;
                    break;
                default:
                    result.Message = Consts.MSG_SuccessfullyInserted;
                    break;
            }


            return result;
        }

        public static MethodResult Update(AccountInfo AccountInfo, int userId)
        {//id:  0 -> retry enter data    -1 -> username already exist   >0 -> Successfull
            MethodResult result = new MethodResult();
            result.ID = DAL.AccountInfoDB.Update(AccountInfo);

            // With no default, a code outside these three cases leaves the empty Message that
            // MethodResult starts with, while ID still carries the code.
            switch (result.ID)
            {
                case (int)EnumUser.AlreadyRegistered:
                    result.Message = Consts.ERR_AlreadyRegistered;;
                    break;
                case (int)EnumUser.Error:
                    result.Message = Consts.ERR_RetryEnterData;;
                    break;
                case (int)EnumUser.SuccessfullyUpdated:
                    result.Message = Consts.MSG_SuccessfullyUpdated;
                    break;
            }


            return result;
        }
    }
}
