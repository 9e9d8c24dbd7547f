/*
 * A named List of Template that adds no members of its own.
 */
using System.Collections.Generic;

namespace BO
{
    public class TemplateList:List<Template>
    {
    }
}
