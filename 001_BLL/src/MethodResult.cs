/// <summary>
/// Pairs an outcome code with message text; ID starts at 0 and Message at "".
/// </summary>
public class MethodResult
{
    public int ID = 0;
    public string Message = "";
}
