/*
 * Business-layer wrapper for contact-info records. Each method forwards to ContactInfoDB, and for
 * writes turns the DAL's bool or int status into a MethodResult that carries an EnumUser code and
 * a Consts message. Reads are handed back unchanged.
 */
using BO;
using DAL;

namespace BLL
{
    public class ContactInfoManager
    {
        public static MethodResult Delete(int id, int userId)
        {
            MethodResult result = new MethodResult();
            // The DAL reports a delete only as true or false, so the ID is picked from EnumUser
            // rather than read from the database.
            if (ContactInfoDB.Delete(id))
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

        public static ContactInfoList GetAllList()
        {
            return ContactInfoDB.GetAllList();
        }

        public static ContactInfo GetItem(int id)
        {
            return ContactInfoDB.GetItem(id);
        }

        public static MethodResult Insert(ContactInfo ContactInfo, int userId)
        {
            MethodResult result = new MethodResult();
            // The value Insert returns is stored in ID first, then matched against the EnumUser
            // status codes to pick a message.
            result.ID = ContactInfoDB.Insert(ContactInfo);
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
                // Any return that is not one of the three codes above is reported as a successful
                // insert, and ID keeps that value.
                default:
                    result.Message = Consts.MSG_SuccessfullyInserted;
                    break;
            }
            return result;
        }

        public static MethodResult Update(ContactInfo ContactInfo, int userId)
        {
            MethodResult result = new MethodResult();
            result.ID = ContactInfoDB.Update(ContactInfo);
            // This switch has no default branch, so a return matching none of these three codes
            // leaves Message as MethodResult was constructed.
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
