/*
 * Defines a COM event sink implementing _DMinetiaOcx2Events, with a cookie field that starts at
 * zero.
 */
using System.Runtime.InteropServices;
namespace CyneZa {
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DMinetiaOcx2Events_SinkHelper : _DMinetiaOcx2Events {
        public int m_dwCookie;
        internal _DMinetiaOcx2Events_SinkHelper() {
            this.m_dwCookie = 0;
        }
    }
}
