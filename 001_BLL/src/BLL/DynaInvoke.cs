/*
 * Looks up types by short name in a named assembly, sending class lookups to the data layer and
 * scanning for enums here.
 */
using System;
using System.Reflection;

namespace BLL
{
    /// <summary>
    /// Finds BO types by their short name.
    /// </summary>
    public static class DynaInvoke
    {
        public static Type GetTypeByClass(string assemblyName, string className)
        {
            return DAL.AppUtils.GetTypeByClass(assemblyName, className);
        }

        public static Type GetEnumByClass(string assemblyName, string enumName)
        {
            // The leading dot stops "Status" from matching "BO.AcceptStatus"; case is ignored, the
            // first match wins, and null comes back if none match.
            foreach (Type type in Assembly.Load(assemblyName).GetTypes())
                if (type.IsEnum && type.FullName.EndsWith("." + enumName, StringComparison.CurrentCultureIgnoreCase))
                    return type;
            return null;
        }
    }
}
