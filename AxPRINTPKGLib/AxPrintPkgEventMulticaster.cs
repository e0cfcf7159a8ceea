/*
 * Receives the COM LayoutSaved event and forwards it to the owning AxPrintPkg, which raises it as
 * a .NET event.
 */
using System;
using System.Runtime.InteropServices;

namespace AxPRINTPKGLib
{
	[ClassInterface(ClassInterfaceType.None)]
	public class AxPrintPkgEventMulticaster : PRINTPKGLib._DPrintPkgEvents
	{
			
		private AxPrintPkg parent;
			
		public AxPrintPkgEventMulticaster(AxPrintPkg parent)
		{
			this.parent = parent;
		}
			
		public virtual void LayoutSaved()
		{
			System.EventArgs e = new System.EventArgs();
			// The COM event carries no data, so the parent is the sender and the EventArgs are
			// empty.
			parent.RaiseOnLayoutSaved(parent, e);
		}
	}
}
