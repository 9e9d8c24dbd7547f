/*
 * Business-layer facade for messages, shaped like the other managers but with two extra list
 * reads. All reads delegate to MessageDB. The write methods convert the DAL's result into a
 * MethodResult whose ID is an EnumUser status and whose Message is the matching Consts text.
 */
using BO;
using DAL;

namespace BLL
{
    public class MessageManager
    {
        public static MethodResult Delete(int id, int userId)
        {
            MethodResult result = new MethodResult();
            // Success is judged only by the bool from MessageDB.Delete, and the two outcomes map
            // to SuccessfullyDeleted or Error.
            if (MessageDB.Delete(id))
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

        public static MessageList GetAllList()
        {
            return MessageDB.GetAllList();
        }

        public static MessageList GetRecievedList()
        {
            // The split between received and sent messages is made inside MessageDB, and this
            // layer adds no filtering of its own.
            return MessageDB.GetRecievedList();
        }

        public static MessageList GetSentList()
        {
            return MessageDB.GetSentList();
        }

        public static Message GetItem(int id)
        {
            return MessageDB.GetItem(id);
        }

        public static MethodResult Insert(Message Message, int userId)
        {
            MethodResult result = new MethodResult();
            // Insert's return doubles as status and result. Three EnumUser values are treated as
            // failures, and everything else counts as success.
            result.ID = MessageDB.Insert(Message);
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
                // For example, if MessageDB.Insert returns a value that equals none of
                // AlreadyRegistered, InValidEntry or Error, it lands here and the caller sees the
                // inserted message with that value in ID.
                default:
                    result.Message = Consts.MSG_SuccessfullyInserted;
                    break;
            }
            return result;
        }

        public static MethodResult Update(Message Message, int userId)
        {
            MethodResult result = new MethodResult();
            result.ID = MessageDB.Update(Message);
            // Update has no InValidEntry case and no default, so only three DAL returns produce a
            // message.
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
