/*
 * A named List of AutoRespond that adds no members of its own.
 */
using System.Collections.Generic;

namespace BO
{
    public class AutoRespondList:List<AutoRespond>
    {
    }
}
