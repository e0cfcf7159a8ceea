/*
 * A 4-byte native struct whose copy and release operations are forwarded to Module1 helpers, with
 * both taking raw struct pointers.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ATL
{
	[NativeCppClass]
	[StructLayout(LayoutKind.Sequential, Size = 4)]
	internal struct ResourceGuard
	{
		[SpecialName]
		public unsafe static void CopyFrom(ResourceGuard* target, ResourceGuard* source)
		{
			Module1.ahc(target, source);
		}

		[SpecialName]
		public unsafe static void Release(ResourceGuard* guard)
		{
			Module1.amg(guard);
		}
	}
}
