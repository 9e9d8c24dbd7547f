// Stand-in for the Jet OLE DB engine (part of stubs/OleDb): System.Data.OleDb.OleDbSchemaGuid, the
// schema rowset ids of GetOleDbSchemaTable (OLE DB's DBSCHEMA_TABLES).
namespace System.Data.OleDb
{
    public sealed class OleDbSchemaGuid
    {
        public static readonly Guid Tables = new Guid(0xc8b52229, 0x5cf3, 0x11ce, 0xad, 0xe5, 0x00, 0xaa, 0x00, 0x44, 0x77, 0x3d);
    }
}
