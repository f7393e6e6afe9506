/*
 * Declares the .NET view of an external engine's COM file object. Through it, code can call
 * members for opening, moving, reading and writing fields, seeking, sorting, indexing and
 * deleting. Each member is an InternalCall stub with no managed body, so the runtime forwards
 * every call to the COM object. Property accessors appear as separate SpecialName get_ and set_
 * methods that share one DispId. Their declared positions fix the vtable slots, so reordering,
 * inserting or removing members shifts every slot after the change.
 */
namespace WelraNex
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM import of the engine's file object; callers reach it only through this interface. With
    /// no InterfaceType attribute it is dual, so members are matched by vtable slot order as well
    /// as by DispId.
    /// </summary>
    [Guid("7AC9C9D0-D860-4CBF-BFA0-D3E3E6EFF5D1"), ComImport, TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface NSFile___v3
    {
        /// <summary>
        /// Setter half of BookMark. The getter, get_BookMark, sits much later but uses the same
        /// DispId 0x68030021, so late-bound callers see one property while early-bound callers
        /// reach two separate vtable slots.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030021)]
        void set_BookMark(ref int p0);
        /// <summary>
        /// IndexerName makes this read-only indexer appear as FieldLength to COM. C# reads it as
        /// file[n], with n passed by value as an In short, while most other members here take their
        /// arguments by ref.
        /// </summary>
        [DispId(0x68030020), IndexerName("FieldLength")]
        int this[[In] short Number] { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030020)] get; }
        /// <summary>
        /// Paired with set_FieldType further down through the shared DispId 0x6803001F. Both take
        /// the field number by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803001F)]
        int get_FieldType(ref short Number);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803001E)]
        void set_Position(ref int p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803001D)]
        short get_GetKeyField(ref short Key);
        /// <summary>
        /// SortFields is passed by ref, so the engine receives the address of the caller's variable
        /// and can write back into it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003004F)]
        void Sort(ref string SortFields);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030051)]
        void AddNew();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030052)]
        void Edit();
        /// <summary>
        /// Shares DispId 0x6803001C with get_Fields. The field selector is typed object, so one
        /// slot accepts whatever key type the engine takes, and p1 carries the value to store.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803001C)]
        void set_Fields(ref object FieldN, ref object p1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030056)]
        void KillDB(ref bool Confirm);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030057)]
        void MoveFirst();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030058)]
        int OpenFile(ref string FileName, [Optional] ref string TableDirectory);
        [DispId(0x6803001B)]
        bool Bof { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803001B)] get; }
        [DispId(0x6803001A)]
        bool Eof { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803001A)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030059)]
        void MoveNext();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030019)]
        object get_KField(ref short FieldNo, [Optional, DefaultParameterValue((short) 0)] ref short Offset);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030019)]
        void set_KField(ref short FieldNo, [Optional, DefaultParameterValue((short) 0)] ref short Offset, ref object p2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003006C)]
        short Rebuild();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003006E)]
        bool ReIndex();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003006F)]
        int SeekKey(ref object KeyValues, [Optional, DefaultParameterValue(SeekEnum.adseekfirsteq)] ref SeekEnum SeekOption);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030070)]
        string GetSpecialSeekKeys();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030073)]
        void Update();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030078)]
        void MoveLast();
        [DispId(0x68030018)]
        short LastError { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030018)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030079)]
        void MovePrevious();
        [DispId(0x68030017)]
        int RecordCount { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030017)] get; }
        [DispId(0x68030016)]
        int FieldCount { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030016)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007A)]
        void CloseDB();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803001C)]
        object get_Fields(ref object FieldN);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030015)]
        string get_FieldName(ref short Number);
        [DispId(0x68030014)]
        string TableName { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030014)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x68030013)]
        string TableDescripcion { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030013)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007B)]
        double AddToField(ref object FieldN, ref double AddValue);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007C)]
        double AddToKField(ref short Field, ref double AddValue, ref short Offset);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030021)]
        int get_BookMark();
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803001E)]
        int get_Position();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007D)]
        void Delete(ref int BookMark);
        [DispId(0x68030012)]
        short EditMode { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030012)] get; }
        [DispId(0x68030011)]
        short Index { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030011)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030011)] [param: In] set; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030084)]
        object Filter([In] string Parameters);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030086)]
        bool HasParens(ref string TempVar);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030088)]
        int get_FieldLengthReg([In] short Number);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6803001F)]
        void set_FieldType(ref short Number, ref int p1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030089)]
        double Sum(ref object NField);
        [DispId(0x68030087)]
        int GeTLenghtReg { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030087)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300DD)]
        object LinkChild(ref string Table, ref string Filter, ref object FieldN);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300DE)]
        object LinkParent(ref string Table, ref object FieldN);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680300E1)]
        int get_FieldPosCA(ref short Number);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680300E1)]
        void set_FieldPosCA(ref short Number, ref int p1);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680300E0)]
        int get_FieldPosCB(ref short Number);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680300E0)]
        void set_FieldPosCB(ref short Number, ref int p1);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x680300DF)]
        short get_GetFieldNum(ref object FieldN);
        [DispId(0x680300E2)]
        int DeletedRecordCount { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x680300E2)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030119)]
        void LockFile(ref bool OptionLock);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030149)]
        double DatNumeric(ref string Number_alfa);
        /// <summary>
        /// FileToSave is optional and marshalled as a BSTR. The data argument is a by-ref object,
        /// so any type the engine accepts can be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003014A)]
        void AuditoriaSave(ref object DatotoSave, [Optional, MarshalAs(UnmanagedType.BStr)] ref string FileToSave);
    }
}
