/*
 * Declares, for use from managed code, a COM interface to an unmanaged object and the enum used
 * for one of its arguments. The interface has no .NET implementation: each call passes through COM
 * interop to the object that implements the interface with this GUID. Strings cross as BSTR and
 * `object` arguments as VARIANT. Most arguments are `ref` with In and Out, so the callee may
 * change the caller's variable. COM properties that take arguments appear as get_/set_ method
 * pairs that share one DispId. SeekEnum supplies the option for key seeks.
 */
namespace WelraNex
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// With no InterfaceType attribute it is dual, so members may be bound by vtable order or by
    /// DispId; members must stay in their declared order or vtable calls land on the wrong method.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("BF181E30-3679-40BF-89F6-7EED3421A5F4")]
    [ComImport()]
    public interface NSFile___v4
    {
        /// <summary>
        /// Pairs with get_BookMark further down through the shared DispId 1745027105. The two
        /// halves are not adjacent in slot order, so they cannot be folded into one C# property
        /// without moving a vtable slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027105)]
        void set_BookMark([In, Out] ref int p0);

        /// <summary>
        /// IndexerName gives the indexer the COM name FieldLength. C# callers write `x[n]`, while
        /// the COM side sees a read-only parameterized property. Number is passed by value, so
        /// nothing is written back to the caller.
        /// </summary>
        [IndexerName("FieldLength")]
        [DispId(1745027104)]
        int this[[In()] short Number] {[MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027104)] get; }

        /// <summary>
        /// Forms one COM property with set_FieldType through DispId 1745027103. A C# property
        /// cannot take an argument, so the parameterized accessor is declared as a SpecialName
        /// method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027103)]
        int get_FieldType([In, Out] ref short Number);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027102)]
        void set_Position([In, Out] ref int p0);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027101)]
        short get_GetKeyField([In, Out] ref short Key);

        /// <summary>
        /// SortFields is a BSTR passed by reference, so the string variable the caller passed in
        /// may hold a different value after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809423)]
        void Sort([In, Out, MarshalAs(UnmanagedType.BStr)] ref string SortFields);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809425)]
        void AddNew();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809426)]
        void Edit();

        /// <summary>
        /// By COM property-put convention the last argument, p1, is the value being assigned, and
        /// FieldN selects the target. This pairs with get_Fields under DispId 1745027100, and both
        /// arguments cross as VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027100)]
        void set_Fields([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p1);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809430)]
        void KillDB([In, Out] ref bool Confirm);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809431)]
        void MoveFirst();

        /// <summary>
        /// TableDirectory is Optional with no DefaultParameterValue, so when it is left out interop
        /// passes a missing-argument marker instead of a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809432)]
        int OpenFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string FileName, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string TableDirectory);

        /// <summary>
        /// Bof and Eof are read-only: neither declares a setter.
        /// </summary>
        [DispId(1745027099)]
        bool Bof {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027099)]
            get;
        }

        [DispId(1745027098)]
        bool Eof {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027098)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809433)]
        void MoveNext();

        /// <summary>
        /// Offset defaults to 0 when omitted. For example, `get_KField(ref n)` sends FieldNo = n
        /// and Offset = 0. The getter and set_KField below share DispId 1745027097.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027097)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_KField([In, Out] ref short FieldNo, [Optional] [In, Out, DefaultParameterValue((short)0)] ref short Offset);

        /// <summary>
        /// The value to store, p2, comes after the optional Offset. A caller that supplies p2
        /// positionally must therefore also pass Offset, even when it is 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027097)]
        void set_KField([In, Out] ref short FieldNo, [Optional] [In, Out, DefaultParameterValue((short)0)] ref short Offset, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p2);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809452)]
        short Rebuild();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809454)]
        bool ReIndex();

        /// <summary>
        /// When SeekOption is omitted it defaults to adseekfirsteq, whose value is 1. KeyValues
        /// crosses as one VARIANT, so any key shape travels inside that single argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809455)]
        int SeekKey([In, Out, MarshalAs(UnmanagedType.Struct)] ref object KeyValues, [Optional] [In, Out, DefaultParameterValue(SeekEnum.adseekfirsteq)] ref SeekEnum SeekOption);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809456)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetSpecialSeekKeys();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809459)]
        void Update();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809464)]
        void MoveLast();

        /// <summary>
        /// Read-only short with no setter.
        /// </summary>
        [DispId(1745027096)]
        short LastError {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027096)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809465)]
        void MovePrevious();

        [DispId(1745027095)]
        int RecordCount {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027095)]
            get;
        }

        [DispId(1745027094)]
        int FieldCount {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027094)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809466)]
        void CloseDB();

        /// <summary>
        /// Getter half of the Fields property. FieldN is a VARIANT passed by reference, matching
        /// the selector argument of set_Fields.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027100)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Fields([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027093)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FieldName([In, Out] ref short Number);

        [DispId(1745027092)]
        string TableName {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027092)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        [DispId(1745027091)]
        string TableDescripcion {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027091)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809467)]
        double AddToField([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN, [In, Out] ref double AddValue);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809468)]
        double AddToKField([In, Out] ref short Field, [In, Out] ref double AddValue, [In, Out] ref short Offset);

        /// <summary>
        /// Read half of the BookMark property. It returns an int, the same type that set_BookMark
        /// accepts and that Delete takes by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027105)]
        int get_BookMark();

        /// <summary>
        /// Read half of Position, pairing with set_Position under DispId 1745027102.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027102)]
        int get_Position();

        /// <summary>
        /// BookMark is passed by reference, so the callee may change the caller's variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809469)]
        void Delete([In, Out] ref int BookMark);

        [DispId(1745027090)]
        short EditMode {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027090)]
            get;
        }

        /// <summary>
        /// Get and set sit next to each other and take no argument, so this is the one read/write
        /// COM property here declared with plain C# property syntax.
        /// </summary>
        [DispId(1745027089)]
        short Index {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027089)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027089)]
            [param: In()]
            set;
        }

        /// <summary>
        /// Parameters is In only and passed by value, so unlike the `ref string` members nothing is
        /// copied back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809476)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Filter([In, MarshalAs(UnmanagedType.BStr)] string Parameters);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809478)]
        bool HasParens([In, Out, MarshalAs(UnmanagedType.BStr)] ref string TempVar);

        /// <summary>
        /// Only a getter exists for FieldLengthReg. Its argument is In only, as with the
        /// FieldLength indexer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027208)]
        int get_FieldLengthReg([In] short Number);

        /// <summary>
        /// Setter half of FieldType: Number selects the entry and p1 is the value assigned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027103)]
        void set_FieldType([In, Out] ref short Number, [In, Out] ref int p1);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809481)]
        double Sum([In, Out, MarshalAs(UnmanagedType.Struct)] ref object NField);

        /// <summary>
        /// Read-only int property with no argument.
        /// </summary>
        [DispId(1745027207)]
        int GeTLenghtReg {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027207)]
            get;
        }

        /// <summary>
        /// Table, Filter and FieldN are all by reference. The result is a VARIANT, so callers must
        /// cast or inspect it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809565)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object LinkChild([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Table, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filter, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809566)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object LinkParent([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Table, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);

        /// <summary>
        /// FieldPosCA and FieldPosCB are each an adjacent get/set pair. They stay as methods only
        /// because they take Number, which a C# property cannot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027297)]
        int get_FieldPosCA([In, Out] ref short Number);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027297)]
        void set_FieldPosCA([In, Out] ref short Number, [In, Out] ref int p1);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027296)]
        int get_FieldPosCB([In, Out] ref short Number);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027296)]
        void set_FieldPosCB([In, Out] ref short Number, [In, Out] ref int p1);

        /// <summary>
        /// Read-only parameterized property, DispId 1745027295, with no matching setter declared.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027295)]
        short get_GetFieldNum([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);

        /// <summary>
        /// Read-only int with no setter.
        /// </summary>
        [DispId(1745027298)]
        int DeletedRecordCount {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027298)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809625)]
        void LockFile([In, Out] ref bool OptionLock);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809673)]
        double DatNumeric([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Number_alfa);

        /// <summary>
        /// FileToSave is Optional without a default, so omitting it sends a missing-argument
        /// marker. DatotoSave crosses as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809674)]
        void AuditoriaSave([In, Out, MarshalAs(UnmanagedType.Struct)] ref object DatotoSave, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string FileToSave);
    }

    /// <summary>
    /// Its values are distinct powers of two from 1 to 32. The GUID gives the enum its own identity
    /// in the type library, separate from the interface.
    /// </summary>
    [Guid("AD39F88D-7888-442B-9D59-508731914C44")]
    public enum SeekEnum
    {

        adseekfirsteq = 1,

        adSeekLastEQ = 2,

        adSeekAfterEQ = 4,

        adSeekAfter = 8,

        adSeekBeforeEQ = 16,

        adSeekBefore = 32,
    }
}
