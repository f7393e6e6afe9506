/*
 * Declares a COM interface, imported by GUID, that managed code uses to drive an external
 * table-file component: opening and closing a file, moving between records, reading and writing
 * fields by VARIANT identifier or numeric index, seeking, sorting, filtering and maintenance
 * calls. No behaviour lives here; each member only fixes a DispId, a signature and how arguments
 * cross the COM boundary. Many properties appear as separate get_ and set_ methods that share one
 * DispId, and some pairs sit far apart, so each half holds its own vtable slot. Failing HRESULTs
 * from the component reach callers as COMException, not as return values.
 */
#pragma warning disable 1591

namespace WelraNex
{

    /// <summary>
    /// With no InterfaceType attribute it is dual, so members can be reached through the
    /// vtable or by dispatch ID. Member order in this interface is the vtable order; reordering,
    /// inserting or removing members shifts every later slot and breaks calls into the component.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.GuidAttribute("9DDB3972-3DD6-4980-8CBD-C077C5996FAF")]
    [System.Runtime.InteropServices.ComImport()]
    public interface NSFile___v2
    {

        /// <summary>
        /// Pairs with get_BookMark, which has the same DispId but is declared much later. Being a
        /// plain method rather than a C# property, it is called as set_BookMark(ref value). Because
        /// the int is passed by reference as in/out, the component may write back into the caller's
        /// variable: after int bm = f.get_BookMark(); f.set_BookMark(ref bm);, bm can hold a
        /// different number than before.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027105)]
        void set_BookMark([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int32 p0);

        /// <summary>
        /// IndexerName exposes this indexer to COM and other languages as FieldLength, while C#
        /// callers write f[n]. The short index is passed by value, not by reference, so the
        /// component cannot change the caller's variable. It has only a getter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027104)]
        [System.Runtime.CompilerServices.IndexerNameAttribute("FieldLength")]
        int this[[System.Runtime.InteropServices.InAttribute()]
            System.Int16 Number]
        {
            // Each accessor repeats its property's DispId, so late-bound calls by dispatch ID and
            // early-bound vtable calls reach the same member.
            [System.Runtime.InteropServices.DispIdAttribute(1745027104)]
            get;
        }

        /// <summary>
        /// Its setter, set_FieldType, shares this DispId and adds the new int value after Number,
        /// following the COM rule that a property-put value comes after the index arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027103)]
        int get_FieldType([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 Number);

        /// <summary>
        /// Pairs with get_Position, declared later under the same DispId; the in/out int may be
        /// written back like set_BookMark's.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027102)]
        void set_Position([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int32 p0);

        /// <summary>
        /// Takes the key number as an in/out short and returns a short.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027101)]
        short get_GetKeyField([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 Key);

        /// <summary>
        /// The string is marshaled as a BSTR by reference, so if the component replaces it, the
        /// managed variable receives the new string after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809423)]
        void Sort([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            ref string SortFields);

        /// <summary>
        /// Takes no arguments and returns nothing, so success can be seen only from the absence of
        /// an exception or from the component's own state members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809425)]
        void AddNew();

        [System.Runtime.InteropServices.DispIdAttribute(1610809426)]
        void Edit();

        /// <summary>
        /// Property put for Fields, whose getter is get_Fields. UnmanagedType.Struct on object
        /// marshals as a VARIANT, so FieldN can be any variant type, such as a number or a name,
        /// chosen by the caller. The value to store comes last in p1.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027100)]
        void set_Fields([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            ref object FieldN, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            ref object p1);

        /// <summary>
        /// A bool in a COM interface marshals by default as VARIANT_BOOL, the COM true/false type,
        /// not as a 4-byte Win32 BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809430)]
        void KillDB([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Boolean Confirm);

        [System.Runtime.InteropServices.DispIdAttribute(1610809431)]
        void MoveFirst();

        /// <summary>
        /// Returns an Int32 status from the component. TableDirectory carries Optional but no
        /// DefaultParameterValue, so what reaches the component when it is left out depends on the
        /// caller's language.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809432)]
        System.Int32 OpenFile([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            ref string FileName, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.OptionalAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            ref string TableDirectory);

        /// <summary>
        /// Read-only; there is no set accessor, so this is also the only vtable slot for Bof.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027099)]
        bool Bof
        {
            [System.Runtime.InteropServices.DispIdAttribute(1745027099)]
            get;
        }

        /// <summary>
        /// Read-only, like Bof, with one vtable slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027098)]
        bool Eof
        {
            [System.Runtime.InteropServices.DispIdAttribute(1745027098)]
            get;
        }

        [System.Runtime.InteropServices.DispIdAttribute(1610809433)]
        void MoveNext();

        /// <summary>
        /// DefaultParameterValue sets Offset to 0 when a caller leaves it out, so get_KField(ref n)
        /// reads the same as passing an Offset of 0. The result comes back as a VARIANT, so callers
        /// must cast it to the type they expect.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027097)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_KField([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 FieldNo, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.OptionalAttribute()]
                [System.Runtime.InteropServices.DefaultParameterValueAttribute((short)0)]
            ref System.Int16 Offset);

        /// <summary>
        /// Shares the DispId of get_KField. The value to write is the last argument, p2, a VARIANT,
        /// after FieldNo and the optional Offset that defaults to 0.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027097)]
        void set_KField([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 FieldNo, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.OptionalAttribute()]
                [System.Runtime.InteropServices.DefaultParameterValueAttribute((short)0)]
            ref System.Int16 Offset, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            ref object p2);

        /// <summary>
        /// Returns a short result from the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809452)]
        System.Int16 Rebuild();

        /// <summary>
        /// The bool return value also marshals as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809454)]
        bool ReIndex();

        /// <summary>
        /// KeyValues is a VARIANT, so its type is up to the caller. SeekOption defaults to
        /// SeekEnum.adseekfirsteq when left out, and the Int32 result is whatever the component
        /// reports for the seek.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809455)]
        System.Int32 SeekKey([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            ref object KeyValues, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.OptionalAttribute()]
                [System.Runtime.InteropServices.DefaultParameterValueAttribute(WelraNex.SeekEnum.adseekfirsteq)]
            ref WelraNex.SeekEnum SeekOption);

        /// <summary>
        /// The returned BSTR is turned into a managed string by the marshaler, which also frees the
        /// native copy.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809456)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetSpecialSeekKeys();

        [System.Runtime.InteropServices.DispIdAttribute(1610809459)]
        void Update();

        [System.Runtime.InteropServices.DispIdAttribute(1610809464)]
        void MoveLast();

        /// <summary>
        /// Read-only short taken from the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027096)]
        short LastError
        {
            [System.Runtime.InteropServices.DispIdAttribute(1745027096)]
            get;
        }

        [System.Runtime.InteropServices.DispIdAttribute(1610809465)]
        void MovePrevious();

        /// <summary>
        /// Read-only int count. Being a property, it is read on each access, so its value is never
        /// cached on the managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027095)]
        int RecordCount
        {
            [System.Runtime.InteropServices.DispIdAttribute(1745027095)]
            get;
        }

        /// <summary>
        /// Read-only int count.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027094)]
        int FieldCount
        {
            [System.Runtime.InteropServices.DispIdAttribute(1745027094)]
            get;
        }

        /// <summary>
        /// No arguments and no result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809466)]
        void CloseDB();

        /// <summary>
        /// Getter half of Fields; its setter, set_Fields, sits near the top of the interface.
        /// FieldN is an in/out VARIANT, so the component may rewrite the identifier the caller
        /// passed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027100)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_Fields([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            ref object FieldN);

        /// <summary>
        /// Number goes in as an in/out short; the name comes back as a BSTR converted to a managed
        /// string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027093)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_FieldName([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 Number);

        /// <summary>
        /// Read-only string marshaled from a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027092)]
        string TableName
        {
            [System.Runtime.InteropServices.DispIdAttribute(1745027092)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// Read-only string marshaled from a BSTR; its name is spelled exactly as the component
        /// publishes it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027091)]
        string TableDescripcion
        {
            [System.Runtime.InteropServices.DispIdAttribute(1745027091)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// FieldN is a VARIANT and AddValue a by-reference double; the double return is the
        /// component's result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809467)]
        double AddToField([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            ref object FieldN, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Double AddValue);

        /// <summary>
        /// Unlike get_KField and set_KField, Offset here has no Optional or default value, so every
        /// caller must supply it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809468)]
        double AddToKField([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 Field, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Double AddValue, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 Offset);

        /// <summary>
        /// Getter for BookMark, declared after many other members. It cannot be moved next to
        /// set_BookMark, because that would change the vtable slots.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027105)]
        int get_BookMark();

        /// <summary>
        /// Getter for Position, declared late for the same reason as get_BookMark.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027102)]
        int get_Position();

        /// <summary>
        /// The bookmark is an in/out int passed by reference, so a local variable, not a constant,
        /// must be passed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809469)]
        void Delete([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int32 BookMark);

        /// <summary>
        /// Read-only short.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027090)]
        short EditMode
        {
            [System.Runtime.InteropServices.DispIdAttribute(1745027090)]
            get;
        }

        /// <summary>
        /// One of the few read-write members declared as a true C# property, so callers can write
        /// f.Index = n. The setter's value is marked In only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027089)]
        short Index
        {
            [System.Runtime.InteropServices.DispIdAttribute(1745027089)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1745027089)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }

        /// <summary>
        /// The string is passed by value as an In-only BSTR, so nothing the component does to it is
        /// copied back. The result is a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809476)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object Filter([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            string Parameters);

        /// <summary>
        /// TempVar is passed by reference as a BSTR, so the caller's string may be replaced during
        /// the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809478)]
        bool HasParens([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            ref string TempVar);

        /// <summary>
        /// Has its own DispId, distinct from the FieldLength indexer, and takes its short by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027208)]
        int get_FieldLengthReg([System.Runtime.InteropServices.InAttribute()]
            System.Int16 Number);

        /// <summary>
        /// Setter for FieldType; Number selects the field and p1 carries the new int value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027103)]
        void set_FieldType([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 Number, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int32 p1);

        /// <summary>
        /// NField is a VARIANT identifier and the sum comes back as a double.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809481)]
        double Sum([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            ref object NField);

        /// <summary>
        /// Read-only int; the member name is spelled exactly as the component exposes it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027207)]
        int GeTLenghtReg
        {
            [System.Runtime.InteropServices.DispIdAttribute(1745027207)]
            get;
        }

        /// <summary>
        /// All three arguments are in/out, so the caller's Table, Filter and FieldN may all change.
        /// The result is a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809565)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object LinkChild([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            ref string Table, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            ref string Filter, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            ref object FieldN);

        /// <summary>
        /// Same pattern as LinkChild, without the filter argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809566)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object LinkParent([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            ref string Table, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            ref object FieldN);

        /// <summary>
        /// get_FieldPosCA and set_FieldPosCA share one DispId; the setter takes the new int value
        /// after Number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027297)]
        int get_FieldPosCA([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 Number);

        [System.Runtime.InteropServices.DispIdAttribute(1745027297)]
        void set_FieldPosCA([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 Number, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int32 p1);

        /// <summary>
        /// Same get and set pattern as FieldPosCA, with its own DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027296)]
        int get_FieldPosCB([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 Number);

        [System.Runtime.InteropServices.DispIdAttribute(1745027296)]
        void set_FieldPosCB([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int16 Number, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Int32 p1);

        /// <summary>
        /// Turns a VARIANT field identifier into a short field number; FieldN is in/out and may be
        /// rewritten.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027295)]
        short get_GetFieldNum([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            ref object FieldN);

        /// <summary>
        /// Read-only int count.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1745027298)]
        int DeletedRecordCount
        {
            [System.Runtime.InteropServices.DispIdAttribute(1745027298)]
            get;
        }

        /// <summary>
        /// OptionLock marshals as a VARIANT_BOOL passed by reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809625)]
        void LockFile([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
            ref System.Boolean OptionLock);

        /// <summary>
        /// Takes a BSTR by reference and returns a double.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809673)]
        double DatNumeric([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            ref string Number_alfa);

        /// <summary>
        /// DatotoSave is a VARIANT of any type. FileToSave is optional with no default value, as
        /// with OpenFile's TableDirectory.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809674)]
        void AuditoriaSave([System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            ref object DatotoSave, [System.Runtime.InteropServices.InAttribute()]
                [System.Runtime.InteropServices.OutAttribute()]
                [System.Runtime.InteropServices.OptionalAttribute()]
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            ref string FileToSave);
    }
}
