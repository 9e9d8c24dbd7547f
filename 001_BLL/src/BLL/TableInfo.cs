/*
 * Finds a property's maximum database length from column metadata in an XML document, and manages
 * auto messages whose templates are refreshed from a SOAP SMS service. TableInfo matches a BO
 * class to XML rows by prefixing "tbl" to the class name and uses the property's description as
 * the column name. AutoMessageManager reads records through DAL.AutoMessageDB and replaces each
 * record's Template with the service's copy. It writes back any changed template server ID through
 * its own Update, and its Insert and Update turn data-layer codes into MethodResult messages.
 */
using System;
using System.Linq;
using System.Xml.Linq;
using System.Collections.Generic;
using System.Reflection;


public static class TableInfo
{
    #region Private Properties

    /// <summary>
    /// Every GetFieldInfo query runs against this shared parsed document, which the static
    /// initializer loads when TableInfo is first used.
    /// </summary>
    public static XDocument xdoc = XDocument.Load(strFileName); 
    static string strFileName = string.Empty;
    /// <summary>
    /// Inside TableInfo this nested type hides System.Reflection.FieldInfo, so FieldInfo there
    /// means this column description.
    /// </summary>
    private class FieldInfo
    {
        string fiDataType, fiDefault, fiFieldName;
        int fiLength;
        bool fiNullable;

        public string DataType
        {
            get { return fiDataType; }
            set { fiDataType = value; }
        }

        public string Default
        {
            get { return fiDefault; }
            set { fiDefault = value; }
        }

        public string FieldName
        {
            get { return fiFieldName; }
            set { fiFieldName = value; }
        }

        public int Length
        {
            get { return fiLength; }
            set { fiLength = value; }
        }

        public bool Nullable
        {
            get { return fiNullable; }
            set { fiNullable = value; }
        }

    }
    #endregion

    #region | public Methods |
    /// <summary>
    /// Returns 0 when the property has no description or no XML row matches. For a class Customer
    /// whose property description is "Name", it returns the Length of the row with Table
    /// "tblCustomer" and Column "Name".
    /// </summary>
    public static int GetPropertyMaxLength(object objClass, string property)
    {
        Type classType = objClass.GetType();

        if (classType == null)
            return 0;

        string propertyDBName = BLL.AppUtils.GetDescription(classType, property);
        if (propertyDBName == "")
            return 0;

        FieldInfo fi = GetFieldInfo(classType.Name, propertyDBName);
        if (fi == null)
            return 0;

        return fi.Length;
    }

    /// <summary>
    /// The where clause reads the Table attribute and Column element of every row, so a row lacking
    /// either makes the query throw NullReferenceException. Matching rows also need Datatype,
    /// Length and Nullable elements. Comparisons are case-sensitive, the first match in document
    /// order is returned, and Default is never filled.
    /// </summary>
    static FieldInfo GetFieldInfo(String TableName, String FieldName)
    {
        List<FieldInfo> result =
        (from xml in xdoc.Descendants("row")
         where xml.Attribute("Table").Value == "tbl" + TableName
         && xml.Element("Column").Value == FieldName
         select new FieldInfo
         {
             FieldName = xml.Element("Column").Value,
             DataType = xml.Element("Datatype").Value,
             Length = Convert.ToInt32(xml.Element("Length").Value),
             Nullable = Convert.ToBoolean(xml.Element("Nullable").Value)
         }).ToList();

        if (result.Count > 0)
            return result[0];
        else
            return null;
       
    }


    #endregion
}

namespace BLL
{

    public class AutoMessageManager
    {
        /// <summary>
        /// A single SOAP client lives for the lifetime of the class and is shared by every call
        /// that refreshes templates.
        /// </summary>
        private static BLL.CyrimexSmsService.CyrimexServiceSoapClient SmsService = new CyrimexSmsService.CyrimexServiceSoapClient();

        public static MethodResult Delete(int id, int userId)
        {
            MethodResult result = new MethodResult();
            if (DAL.AutoMessageDB.Delete(id))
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

        /// <summary>
        /// Each record costs one service round trip, and a record whose server ID changed costs one
        /// extra database update.
        /// </summary>
        public static BO.AutoMessageList GetAllList(string smsUniqueID)
        {
            BO.AutoMessageList list = DAL.AutoMessageDB.GetAllList();
            if (list != null)
            {
                String body;
                Byte acceptStatus;
                Boolean isGlobal;
                int templateServerID;
                foreach (BO.AutoMessage item in list)
                {
                    // The check sits inside the loop, so a null smsUniqueID stops at the first
                    // item and the list comes back exactly as the data layer returned it.
                    if (smsUniqueID == null)
                    {
                        break;
                    }
                    SmsService.GetTemplateForUser(smsUniqueID, item.Template.TemplateServerID, out body, out acceptStatus, out isGlobal, out templateServerID);
                    // The new Template holds only the fields set here and keeps the stored
                    // TemplateServerID, so that the comparison below can detect a change reported
                    // by the service.
                    item.Template = new BO.Template() { AcceptStatus = (BO.AcceptStatus)acceptStatus, IsGlobal = isGlobal, MessageBody = body, TemplateServerID = item.Template.TemplateServerID };
                    if (item.Template.TemplateServerID != templateServerID)
                    {
                        item.Template.TemplateServerID = templateServerID;
                        // The new server ID is persisted with userId 1, and the returned
                        // MethodResult is not checked.
                        Update(item, 1);
                    }
                }
            }
            return list;
        }

        /// <summary>
        /// There is no null guard: the loaded item and its Template must exist, because
        /// item.Template.TemplateServerID is read before any check, and smsUniqueID goes to the
        /// service as is.
        /// </summary>
        public static BO.AutoMessage GetItem(int id, string smsUniqueID)
        {
            BO.AutoMessage item = DAL.AutoMessageDB.GetItem(id);
            String body;
            Byte acceptStatus;
            Boolean isGlobal;
            int templateServerID;
            SmsService.GetTemplateForUser(smsUniqueID, item.Template.TemplateServerID, out body, out acceptStatus, out isGlobal, out templateServerID);
            item.Template = new BO.Template() { AcceptStatus = (BO.AcceptStatus)acceptStatus, IsGlobal = isGlobal, MessageBody = body, TemplateServerID = item.Template.TemplateServerID };
            if (item.Template.TemplateServerID != templateServerID)
            {
                item.Template.TemplateServerID = templateServerID;
                Update(item, 1);
            }
            return item;
        }
        public static BO.AutoMessage GetItemByTemplateID(int templateID)
        {
            return DAL.AutoMessageDB.GetItemByTemplateID(templateID);
        }
        public static BO.AutoMessage GetPreviousItem(BO.AutoMessage AutoMessage)
        {
            return DAL.AutoMessageDB.GetPreviousItem(AutoMessage);
        }

        public static BO.AutoMessage GetNextItem(BO.AutoMessage AutoMessage)
        {
            return DAL.AutoMessageDB.GetNextItem(AutoMessage);
        }

        /// <summary>
        /// Check previous and next autoMessage time, if closer than interval return false
        /// </summary>
        public static bool autoMessageIntervalValid(BO.AutoMessage AutoMessage, int interval)
        {
            // Example: with interval 30, a previous delay of 60 and a current delay of 80 give a
            // gap of 20 < 30, so the result is false; a missing neighbour skips its check.
            BO.AutoMessage previousItem = GetPreviousItem(AutoMessage);
            if (previousItem != null)
                if ((AutoMessage.DelayInMinutes - previousItem.DelayInMinutes) < interval)
                    return false;

            // Runs only after the previous neighbour passes; a next delay of 120 against a current
            // 80 gives 40, which passes with interval 30.
            BO.AutoMessage nextItem = GetNextItem(AutoMessage);
            if (nextItem != null)
                if ((nextItem.DelayInMinutes - AutoMessage.DelayInMinutes) < interval)
                    return false;

            return true;
        }

        public static MethodResult Insert(BO.AutoMessage AutoMessage, int userId)
        {//id:  0 -> retry enter data    -1 -> username already exist   -2 -> entries is not valid  >0 -> Successfull
            MethodResult result = new MethodResult();
            result.ID = DAL.AutoMessageDB.Insert(AutoMessage);

            // The default branch also catches every positive ID, which then gets the inserted
            // message.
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

        public static MethodResult Update(BO.AutoMessage AutoMessage, int userId)
        {//id:  0 -> retry enter data    -1 -> username already exist   >0 -> Successfull
            MethodResult result = new MethodResult();
            result.ID = DAL.AutoMessageDB.Update(AutoMessage);

            // No default here, so a code outside these three cases leaves Message as "".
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
        /// <summary>
        /// Returns the data layer's int unchanged.
        /// </summary>
        public static int UpdateTemplateID(int OldID, int NewID)
        {
            return DAL.AutoMessageDB.UpdateTemplateID(OldID,NewID);
        }
    }
}
