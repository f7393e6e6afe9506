/*
 * Declares a .NET view of a COM dual interface so managed code can call a native object through
 * the runtime callable wrapper. Its members cover opening, record navigation, editing, seeking,
 * sorting and linking. Every member is an InternalCall stub with no managed body, so each call is
 * marshaled to the native implementation. Strings are marshaled as BSTRs and object parameters as
 * VARIANTs. Most arguments are passed by reference in both directions. Any required call order is
 * enforced by the native object, not by anything declared here.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WelraNex
{
    /// <summary>
    /// The GUID is the interface ID requested when a COM object is cast to this type. Because the
    /// interface is ComImport and dual, the order of members in this declaration fixes their vtable
    /// slots. Reordering, inserting or removing a member shifts every later call onto the wrong
    /// native method. FHidden hides the interface from type-library browsers.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("203ED562-CBDE-4A68-A7BC-35F6C53E743A")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface NSFile___v0
    {
        /// <summary>
        /// Shares DispId 1745027105 with get_BookMark further down, so late-bound clients see one
        /// read/write property while C# calls two separate methods. The setter sits here and the
        /// getter later because vtable slots follow declaration order, not pairing.
        /// </summary>
        [DispId(1745027105)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_BookMark([In, Out] ref int RHS);
        /// <summary>
        /// IndexerName makes the metadata name FieldLength, so C# reads it as obj[number]. The
        /// indexer has no setter, so it is read-only.
        /// </summary>
        [DispId(1745027104)]
        [IndexerName("FieldLength")]
        int this[[In] short Number] { [DispId(1745027104), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Forms one property with set_FieldType below through the shared DispId 1745027103. Number
        /// is passed by reference, so the callee may change the caller's variable.
        /// </summary>
        [DispId(1745027103)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_FieldType([In, Out] ref short Number);
        [DispId(1745027102)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_Position([In, Out] ref int RHS);
        [DispId(1745027101)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        short get_GetKeyField([In, Out] ref short Key);
        [DispId(1610809423)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Sort([In, Out, MarshalAs(UnmanagedType.BStr)] ref string SortFields);
        [DispId(1610809425)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void AddNew();
        [DispId(1610809426)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Edit();
        /// <summary>
        /// Pairs with get_Fields through DispId 1745027100. FieldN and RHS are both VARIANTs passed
        /// by reference, so any marshalable boxed value can be sent, and the native side may
        /// overwrite either.
        /// </summary>
        [DispId(1745027100)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_Fields([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object RHS);
        [DispId(1610809430)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void KillDB([In, Out] ref bool Confirm);
        [DispId(1610809431)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void MoveFirst();
        /// <summary>
        /// TableDirectory is an optional BSTR; FileName is required. Both are passed by reference,
        /// and the int result comes back from the native side.
        /// </summary>
        [DispId(1610809432)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int OpenFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string FileName, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string TableDirectory);
        /// <summary>
        /// Bof and Eof have getters only, so they are read-only from managed code.
        /// </summary>
        [DispId(1745027099)]
        bool Bof { [DispId(1745027099), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        [DispId(1745027098)]
        bool Eof { [DispId(1745027098), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        [DispId(1610809433)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void MoveNext();
        /// <summary>
        /// Offset defaults to 0 when left out. In the matching set_KField, the assigned value RHS
        /// comes last, after the index arguments, as COM property puts require.
        /// </summary>
        [DispId(1745027097)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_KField([In, Out] ref short FieldNo, [In, Out, Optional, DefaultParameterValue((short) 0)] ref short Offset);
        [DispId(1745027097)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_KField([In, Out] ref short FieldNo, [In, Out, Optional, DefaultParameterValue((short) 0)] ref short Offset, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object RHS);
        [DispId(1610809452)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        short Rebuild();
        [DispId(1610809454)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool ReIndex();
        /// <summary>
        /// SeekOption defaults to SeekEnum.adseekfirsteq. KeyValues travels as a VARIANT by
        /// reference.
        /// </summary>
        [DispId(1610809455)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int SeekKey([In, Out, MarshalAs(UnmanagedType.Struct)] ref object KeyValues, [In, Out, Optional, DefaultParameterValue(SeekEnum.adseekfirsteq)] ref SeekEnum SeekOption);
        [DispId(1610809456)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetSpecialSeekKeys();
        [DispId(1610809459)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Update();
        [DispId(1610809464)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void MoveLast();
        [DispId(1745027096)]
        short LastError { [DispId(1745027096), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        [DispId(1610809465)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void MovePrevious();
        [DispId(1745027095)]
        int RecordCount { [DispId(1745027095), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        [DispId(1745027094)]
        int FieldCount { [DispId(1745027094), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        [DispId(1610809466)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void CloseDB();
        /// <summary>
        /// Getter half of the Fields property declared earlier with set_Fields; the returned value
        /// is a VARIANT.
        /// </summary>
        [DispId(1745027100)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Fields([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        [DispId(1745027093)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FieldName([In, Out] ref short Number);
        [DispId(1745027092)]
        string TableName { [DispId(1745027092), MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(1745027091)]
        string TableDescripcion { [DispId(1745027091), MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Returns a double. Both FieldN and AddValue are by reference, so the caller must pass
        /// variables, not literals.
        /// </summary>
        [DispId(1610809467)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double AddToField([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN, [In, Out] ref double AddValue);
        /// <summary>
        /// Unlike KField, Offset here has no default, so callers must always supply it.
        /// </summary>
        [DispId(1610809468)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double AddToKField([In, Out] ref short Field, [In, Out] ref double AddValue, [In, Out] ref short Offset);
        /// <summary>
        /// Getter half of BookMark. Its DispId matches set_BookMark, declared earlier in the
        /// vtable.
        /// </summary>
        [DispId(1745027105)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_BookMark();
        /// <summary>
        /// Pairs with set_Position through DispId 1745027102.
        /// </summary>
        [DispId(1745027102)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_Position();
        [DispId(1610809469)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Delete([In, Out] ref int BookMark);
        [DispId(1745027090)]
        short EditMode { [DispId(1745027090), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// A read/write property whose setter value is marshaled in only, unlike the ref setters
        /// declared as methods above.
        /// </summary>
        [DispId(1745027089)]
        short Index { [DispId(1745027089), MethodImplAttribute(MethodImplOptions.InternalCall)] get; [param: In] [DispId(1745027089), MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Parameters is an in-only BSTR passed by value, so, unlike most members, a string literal
        /// can be passed directly. The result is returned as a VARIANT.
        /// </summary>
        [DispId(1610809476)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Filter([In, MarshalAs(UnmanagedType.BStr)] string Parameters);
        [DispId(1610809478)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool HasParens([In, Out, MarshalAs(UnmanagedType.BStr)] ref string TempVar);
        /// <summary>
        /// Takes Number by value, in only. Its DispId is distinct from the FieldLength indexer, so
        /// the two are separate native members.
        /// </summary>
        [DispId(1745027208)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_FieldLengthReg([In] short Number);
        [DispId(1745027103)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_FieldType([In, Out] ref short Number, [In, Out] ref int RHS);
        [DispId(1610809481)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double Sum([In, Out, MarshalAs(UnmanagedType.Struct)] ref object NField);
        [DispId(1745027207)]
        int GeTLenghtReg { [DispId(1745027207), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        [DispId(1610809565)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object LinkChild([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Table, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filter, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        [DispId(1610809566)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object LinkParent([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Table, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        /// <summary>
        /// get_FieldPosCA and set_FieldPosCA share DispId 1745027297, and the two FieldPosCB
        /// methods share 1745027296. Each pair is one indexed property to late-bound callers.
        /// </summary>
        [DispId(1745027297)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_FieldPosCA([In, Out] ref short Number);
        [DispId(1745027297)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_FieldPosCA([In, Out] ref short Number, [In, Out] ref int RHS);
        [DispId(1745027296)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int get_FieldPosCB([In, Out] ref short Number);
        [DispId(1745027296)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void set_FieldPosCB([In, Out] ref short Number, [In, Out] ref int RHS);
        [DispId(1745027295)]
        [SpecialName]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        short get_GetFieldNum([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        [DispId(1745027298)]
        int DeletedRecordCount { [DispId(1745027298), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        [DispId(1610809625)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void LockFile([In, Out] ref bool OptionLock);
        [DispId(1610809673)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double DatNumeric([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Number_alfa);
        /// <summary>
        /// FileToSave is an optional BSTR. DatotoSave is a VARIANT passed by reference.
        /// </summary>
        [DispId(1610809674)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void AuditoriaSave([In, Out, MarshalAs(UnmanagedType.Struct)] ref object DatotoSave, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string FileToSave);
    }
}
