/*
 * A named List of SystemMessage that adds no members of its own.
 */
using System.Collections.Generic;

namespace BO
{
    public class SystemMessageList : List<SystemMessage>
    {
    }
}
