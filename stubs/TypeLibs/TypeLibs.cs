// Stand-in: declarations of the ADODB, msdatasrc and VBRUN type libraries, which no package
// registry serves. Only the type names that the interop parts use; no member is called.
namespace ADODB
{
    public interface Connection { }
    public interface Recordset { }
    public enum ExecuteOptionEnum { }
    public enum RecordStatusEnum { }
}

namespace msdatasrc
{
    public interface DataSource { }
}

namespace VBRUN
{
    public interface DataObject { }
    public enum OLEDragConstants { }
    public enum OLEDropConstants { }
}
