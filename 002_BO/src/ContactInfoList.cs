/*
 * A named List of ContactInfo that adds no members of its own.
 */
using System.Collections.Generic;

namespace BO
{
    public class ContactInfoList:List<ContactInfo>
    {
    }
}
