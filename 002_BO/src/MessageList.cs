/*
 * A named List of Message that adds no members of its own.
 */
using System.Collections.Generic;


namespace BO
{
    public class MessageList : List<Message>
    {
    }
}
