/*
 * Declares a late-bound COM interface for a table-file object: opening and closing it, filtering,
 * moving to the first record, counting records, and reading, adding, editing and updating field
 * values. Calls are dispatched through IDispatch by the DispId numbers rather than by vtable
 * order.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WelraNex {

    [ComImport]
    [Guid("6E2FB752-45AC-4B16-BAAB-DE57CD8E1140")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _NSFile
    {
        [DispId(1610809425)]
        void AddNew();

        [DispId(1610809426)]
        void Edit();

        /// <summary>
        /// Shares DispId 1745027100 with get_Fields, so the two act as the setter and getter of one
        /// indexed Fields property keyed by field name.
        /// </summary>
        [SpecialName]
        [DispId(1745027100)]
        void set_Fields([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p1);

        [DispId(1610809431)]
        void MoveFirst();

        [DispId(1610809432)]
        int OpenFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string FileName, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string TableDirectory);

        [DispId(1610809459)]
        void Update();

        [DispId(1745027095)]
        int RecordCount
        {
            [DispId(1745027095)]
            get;
        }

        [DispId(1610809466)]
        void CloseDB();

        [SpecialName]
        [DispId(1745027100)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Fields([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);

        /// <summary>
        /// Takes an expression such as "codigo = " plus a value; the Variant result is not read by
        /// the callers in this document.
        /// </summary>
        [DispId(1610809476)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Filter([In, MarshalAs(UnmanagedType.BStr)] string Parameters);
    }

    /// <summary>
    /// Same Guid as _NSFile and adds no members.
    /// </summary>
    [ComImport]
    [Guid("6E2FB752-45AC-4B16-BAAB-DE57CD8E1140")]
    public interface NSFile : _NSFile
    {
    }
}
