/*
 * Holds the same ID and Message pair as MethodResult, defaulting to 0 and "".
 */
namespace BLL
{
    public class SamResult
    {
        public int ID = 0;
        public string Message = "";
    }
}
