/*
 * Business-layer facade for customer records. Reads pass straight through from CustomerDB. Delete,
 * Insert and Update wrap the DAL's outcome in a MethodResult, pairing an EnumUser status code with
 * the matching Consts message so callers can show feedback without interpreting DAL values
 * themselves.
 */
using BO;
using DAL;

namespace BLL
{
    public class CustomerManager
    {
        public static MethodResult Delete(int id, int userId)
        {
            MethodResult result = new MethodResult();
            // A true from CustomerDB.Delete becomes SuccessfullyDeleted, and a false becomes Error
            // with the deleting-error message.
            if (CustomerDB.Delete(id))
            {
                result.ID = (int)EnumUser.SuccessfullyDeleted;
                result.Message = Consts.MSG_SuccessfullyDeleted;
            }
            else
            {
                result.ID = (int)EnumUser.Error;
                result.Message = Consts.ERR_Deleting;
            }

            return result;
        }

        public static CustomerList GetAllList()
        {
            return CustomerDB.GetAllList();
        }

        /// <summary>
        /// No check is made here, so whatever CustomerDB.GetItem returns for an unknown id reaches
        /// the caller as is.
        /// </summary>
        public static Customer GetItem(int id)
        {
            return CustomerDB.GetItem(id);
        }

        public static MethodResult Insert(Customer Customer, int userId)
        {
            MethodResult result = new MethodResult();
            // ID holds the raw DAL return, so on success it is whatever value CustomerDB.Insert
            // produced rather than a fixed success code.
            result.ID = CustomerDB.Insert(Customer);
            switch (result.ID)
            {
                case (int)EnumUser.AlreadyRegistered:
                    result.Message = Consts.ERR_AlreadyRegistered;
                    break;
                case (int)EnumUser.InValidEntry:
                    result.Message = Consts.ERR_NotValidEntry;
                    break;
                case (int)EnumUser.Error:
                    result.Message = Consts.ERR_RetryEnterData;
                    break;
                // The default branch makes every unrecognised return count as inserted, so a new
                // status code added to the DAL would need its own case here.
                default:
                    result.Message = Consts.MSG_SuccessfullyInserted;
                    break;
            }
            return result;
        }

        public static MethodResult Update(Customer Customer, int userId)
        {
            MethodResult result = new MethodResult();
            result.ID = CustomerDB.Update(Customer);
            // Only AlreadyRegistered, Error and SuccessfullyUpdated get a message, and any other
            // value leaves Message untouched.
            switch (result.ID)
            {
                case (int)EnumUser.AlreadyRegistered:
                    result.Message = Consts.ERR_AlreadyRegistered;
                    break;
                case (int)EnumUser.Error:
                    result.Message = Consts.ERR_RetryEnterData;
                    break;
                case (int)EnumUser.SuccessfullyUpdated:
                    result.Message = Consts.MSG_SuccessfullyUpdated;
                    break;
            }
            return result;
        }
    }
}
