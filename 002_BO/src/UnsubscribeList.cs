/*
 * A named List of Unsubscribe that adds no members of its own.
 */
using System.Collections.Generic;

namespace BO
{
    public class UnsubscribeList : List<Unsubscribe>
    {
    }
}
