// Stand-in for the Jet OLE DB engine (part of stubs/OleDb): System.Data.OleDb.OleDbException, the
// error every failed Jet call raises (HRESULT E_FAIL, as Jet reports its errors).
using System.Data.Common;

namespace System.Data.OleDb
{
    [Serializable]
    public sealed class OleDbException : DbException
    {
        internal OleDbException(string message) : base(message, unchecked((int)0x80004005)) { }
    }
}
