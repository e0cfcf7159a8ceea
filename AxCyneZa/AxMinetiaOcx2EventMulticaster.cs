using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace AxCyneZa
{	
	/// <summary>
	///Event sink for the _DMinetiaOcx2Events connection point of the hosted control.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public class AxMinetiaOcx2EventMulticaster : CyneZa._DMinetiaOcx2Events
	{
		/// <summary>
		/// Owning wrapper control; it is assigned only by the constructor.
		/// </summary>
		private AxMinetiaOcx2 parent;
		
		/// <summary>
		/// A null parent is accepted and stored without any check.
		/// </summary>
		public AxMinetiaOcx2EventMulticaster(AxMinetiaOcx2 parent)
		{
			this.parent = parent; 
		}
	}
}
