/*
 * Declares COM interop types: MinetiaOcx2 joins a dispatch interface and its event interface,
 * CoClass lets C# "new" the interface, and ComEventInterface routes dispatch events through a
 * provider.
 */
using System.Runtime.InteropServices;
namespace CyneZa {
    [ComImport, Guid("ED82E65F-6053-4720-B734-4226E91AE82C"), CoClass(typeof(MinetiaOcx2Class))]
    public interface MinetiaOcx2 : _DMinetiaOcx2, _DMinetiaOcx2Events_Event { }
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("05858810-74B0-49BD-9F41-74EC995C0640")]
    public interface _DMinetiaOcx2Events { }
    [ComEventInterface(typeof(_DMinetiaOcx2Events), typeof(_DMinetiaOcx2Events_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _DMinetiaOcx2Events_Event { }
}
