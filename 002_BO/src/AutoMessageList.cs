/*
 * A named List of AutoMessage that adds no members of its own.
 */
using System.Collections.Generic;

namespace BO
{
    public class AutoMessageList:List<AutoMessage>
    {
    }
}
