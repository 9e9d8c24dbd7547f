using System;

namespace BLL
{
    /// <summary>
    /// Names the database column a BO property is stored in.
    /// </summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class DBFieldAttribute : Attribute
    {
        public string Name { get; set; }

        public DBFieldAttribute(string name)
        {
            Name = name;
        }
    }
}
