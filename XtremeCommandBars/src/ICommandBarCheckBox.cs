/*
 * Declares a late-bound COM dispinterface for a check-box control. The runtime turns every call
 * into IDispatch::Invoke with the member's DispId, so the dispatch ids decide which native member
 * runs, not the method names or their order. The interface has only the control members shared by
 * the other interfaces in this namespace, under the same DispIds.
 */
namespace XtremeCommandBars
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// When an object is cast to this interface, the runtime asks the object for this Guid, so the
    /// Guid must match the native type library.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("C0DE1860-5C60-475B-A774-4B22FAC0B9EC"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarCheckBox
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10)]
        void Delete();
        /// <summary>
        /// Before is a VARIANT. When a C# caller leaves it out, Type.Missing is passed and arrives
        /// as a missing-parameter marker, not as null.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
        CommandBarControl Copy([In, MarshalAs(UnmanagedType.Interface)] CommandBar Bar, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Before);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15)]
        void SetFocus();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x16)]
        void Execute();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x19)]
        void GetRect(out int Left, out int Top, out int Right, out int Bottom);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b)]
        void Reset();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x23)]
        CommandBarControl Clone([Optional, In, MarshalAs(UnmanagedType.Struct)] object Recursive);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25)]
        void SetIconSize([In] int cx, [In] int cy);
    }
}
