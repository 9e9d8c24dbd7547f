/*
 * A named List of Number that adds no members of its own.
 */
using System.Collections.Generic;

namespace BO
{
    public class NumberList : List<Number>
    {
    }
}
