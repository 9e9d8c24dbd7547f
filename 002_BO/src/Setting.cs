/*
 * Plain data holder pairing a numeric setting key with a string identifier.
 */
namespace BO
{
    public class Setting
    {
        public int SettingID { get; set; }
        public string UniqueID { get; set; }
    }
}
