/*
 * A named List of Customer that adds no members of its own.
 */
using System.Collections.Generic;

namespace BO
{
    public class CustomerList : List<Customer>
    {
    }
}
