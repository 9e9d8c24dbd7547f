/*
 * A named List of Setting that adds no members of its own.
 */
using System.Collections.Generic;

namespace BO
{
    public class SettingList:List<Setting>
    {
    }
}
