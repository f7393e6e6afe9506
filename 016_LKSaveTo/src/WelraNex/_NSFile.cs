/*
 * Declares the COM interface of the NSFile component that MainWindow uses to open .nsd tables and
 * copy one record's fields between them. Each member carries no managed body; the runtime
 * dispatches the call to the COM object.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WelraNex
{
    /// <summary>
    /// The GUID identifies the interface to COM, and TypeIdentifier lets this local declaration be
    /// treated as equivalent to the component's own type.
    /// </summary>
    [Guid("6E2FB752-45AC-4B16-BAAB-DE57CD8E1140")]
    [TypeIdentifier]
    [ComImport]
    public interface _NSFile
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809426)]
        void Edit();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809432)]
        int OpenFile([MarshalAs(UnmanagedType.BStr), In, Out] ref string FileName, [MarshalAs(UnmanagedType.BStr), Optional, In, Out] ref string TableDirectory);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809459)]
        void Update();

        [DispId(1745027094)]
        int FieldCount
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [DispId(1745027094)]
            get;
        }

        /// <summary>
        /// Write-only accessor of a BookMark property. MainWindow sets it to the company number to
        /// position on a record before reading or editing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(1745027105)]
        void set_BookMark([In, Out] ref int BookMark);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809466)]
        void CloseDB();

        /// <summary>
        /// get_Fields and set_Fields share one DispId as accessors of a single indexed Fields
        /// property. This is why callers can write Fields[field], with both index and value passed
        /// as VARIANTs.
        /// </summary>
        [DispId(1745027100)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Fields([MarshalAs(UnmanagedType.Struct), In, Out] ref object FieldN);

        [DispId(1610809476)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Filter([MarshalAs(UnmanagedType.BStr), In] string Parameters);

        [DispId(1745027100)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        void set_Fields([MarshalAs(UnmanagedType.Struct), In, Out] ref object FieldN, [MarshalAs(UnmanagedType.Struct), In, Out] ref object p1);
    }
}
