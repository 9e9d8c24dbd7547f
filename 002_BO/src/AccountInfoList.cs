/*
 * A named List of AccountInfo that adds no members of its own.
 */
using System.Collections.Generic;

namespace BO
{
    public class AccountInfoList:List<AccountInfo>
    {
    }
}
