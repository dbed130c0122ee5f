/*
 * Declares a dispatch-only COM interface over a collection of command bar controls, with every
 * call routed through IDispatch by DispId. A C# foreach over the collection uses GetEnumerator,
 * which wraps the COM enumerator as an IEnumerator. Add builds a control from a type, Id and
 * caption and returns it. AddControl takes a control object the caller already holds and returns
 * nothing.
 */
namespace XtremeCommandBars
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Deriving from IEnumerable lets foreach walk the collection. Calls are still dispatched by
    /// DispId.
    /// </summary>
    [Guid("C0DE1860-27BF-4CB1-9ABF-1788D9835223"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface ICommandBarControls : IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard IDispatch enumeration id, so this number must stay as it is.
        /// The custom marshaler turns the returned COM IEnumVARIANT into a .NET IEnumerator.
        /// FRestricted hides the member from type-library browsers.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Type is sent as the underlying integer of XTPControlType. Before and Temporary are
        /// optional.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        CommandBarControl Add([In] XTPControlType Type, [In] int Id, [MarshalAs(UnmanagedType.BStr), In] string Caption, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Before, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Temporary);
        /// <summary>
        /// All four filters are optional VARIANTs, and any left out are sent as missing arguments.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        CommandBarControl Find([Optional, In, MarshalAs(UnmanagedType.Struct)] object Type, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Id, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Visible, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Recursive);
        /// <summary>
        /// Takes no arguments and returns nothing, so callers get no count of what was removed.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        void DeleteAll();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        void CreateOriginalControls();
        /// <summary>
        /// Control crosses as an interface pointer. If Before is omitted, it is sent as a missing
        /// argument, as in Add.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        void AddControl([In, MarshalAs(UnmanagedType.Interface)] CommandBarControl Control, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Before);
    }
}
