/*
 * Carries an operation's outcome code and message text back to its caller.
 */
namespace BLL
{
    public class MethodResult
    {
        public int ID = 0;
        public string Message = "";
    }
}
