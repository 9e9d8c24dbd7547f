/*
 * Pairs an integer ID with a string Value, both kept as public fields.
 */
namespace BO
{
    public class ItemValue
    {
        public int ID;
        public string Value;
    }
}
