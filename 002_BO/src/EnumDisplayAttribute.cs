/*
 * Lets an enum or its fields carry a display name by reusing DisplayNameAttribute, which holds the
 * text.
 */
using System;
using System.ComponentModel;

namespace BO
{
    [AttributeUsage(AttributeTargets.Field | AttributeTargets.Enum)]
    public class EnumDisplayAttribute : DisplayNameAttribute
    {
        public EnumDisplayAttribute(string displayName)
            : base(displayName)
        {
        }
    }
}
