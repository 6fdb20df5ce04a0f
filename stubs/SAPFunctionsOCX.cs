// Stand-in for SAP's function ActiveX control (interop namespace SAPFunctionsOCX), a Windows COM
// component that can't be had here, and for the function modules of the SAP system behind it.
// Function interfaces and tables come from the stand-in system's data files (StandInSystem.cs).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using ObneMex;

namespace SAPFunctionsOCX
{
    [ProgId("SAP.Functions")]
    public class SAPFunctions
    {
        public object Connection { get; set; }

        /// <summary>
        /// The function module of that name, or null when the stand-in system doesn't know it.
        /// </summary>
        public Function Add(string name)
        {
            return StandInSystem.FindFunction(name, this);
        }
    }

    public class Function
    {
        private readonly SAPFunctions owner;

        internal Function(string name, SAPFunctions owner)
        {
            Name = name;
            this.owner = owner;
        }

        public string Name { get; }
        /// <summary>The module's importing parameters: what the caller sends.</summary>
        public Parameters Exports { get; } = new Parameters();
        /// <summary>The module's exporting parameters: what comes back.</summary>
        public Parameters Imports { get; } = new Parameters();
        public Tables Tables { get; } = new Tables();
        /// <summary>The exception that the last Call raised, or "".</summary>
        public string Exception { get; private set; } = "";

        public Parameter Item(string name)
        {
            return Exports.Find(name) ?? Imports.Find(name);
        }

        public bool Call()
        {
            SAPLogonCtrl.Connection connection = owner.Connection as SAPLogonCtrl.Connection;
            if (connection == null || connection.IsConnected != SAPLogonCtrl.CRfcConnectionStatus.tloRfcConnected)
            {
                Exception = "COMMUNICATION_FAILURE";
            }
            else if (Name != "RFC_READ_TABLE")
            {
                // Unlike the real control, which calls whatever function module the SAP system
                // offers, this stub only runs RFC_READ_TABLE; any other name fails with
                // CALL_NOT_SUPPORTED and no parameters or tables are changed.
                Exception = "CALL_NOT_SUPPORTED";
            }
            else
            {
                Exception = StandInSystem.ReadTable(this);
            }
            return Exception == "";
        }
    }

    public class Parameters
    {
        private readonly List<Parameter> items = new List<Parameter>();

        public int Count
        {
            get { return items.Count; }
        }

        /// <summary>1-based.</summary>
        public Parameter this[int index]
        {
            get { return items[index - 1]; }
        }

        internal void Add(Parameter parameter)
        {
            items.Add(parameter);
        }

        internal Parameter Find(string name)
        {
            return items.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));
        }
    }

    /// <summary>
    /// A scalar or, when isStructure, a structure whose fields are its columns.
    /// </summary>
    public class Parameter
    {
        private readonly List<Column> columns;

        internal Parameter(string name, Column scalar, string structureName, List<Column> structureColumns)
        {
            Name = name;
            columns = structureColumns;
            if (structureColumns == null)
            {
                SAPType = scalar.Type;
                Length = scalar.IntLength;
                Decimals = scalar.Decimals;
                Type = scalar.TypeName;
            }
            else
            {
                SAPType = CRFCType.RfcTypeChar;
                Length = structureColumns.Sum(c => c.IntLength);
                Type = structureName;
            }
        }

        public string Name { get; }
        public object Value { get; set; } = "";
        public CRFCType SAPType { get; }
        public int Length { get; }
        public int Decimals { get; }
        public string Type { get; }

        public bool isStructure
        {
            get { return columns != null; }
        }

        public int columncount
        {
            get { return columns == null ? 0 : columns.Count; }
        }

        public string ColumnName(int index) { return columns[index - 1].Name; }
        public CRFCType ColumnSAPType(int index) { return columns[index - 1].Type; }
        public int ColumnLength(int index) { return columns[index - 1].IntLength; }
        public int ColumnDecimals(int index) { return columns[index - 1].Decimals; }
    }

    public class Tables : IEnumerable
    {
        private readonly List<Table> items = new List<Table>();

        public Table Item(string name)
        {
            return items.FirstOrDefault(t => string.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase));
        }

        public IEnumerator GetEnumerator()
        {
            return items.GetEnumerator();
        }

        internal void Add(Table table)
        {
            items.Add(table);
        }
    }

    /// <summary>
    /// A table parameter, or a table of the stand-in system. Rows and columns are 1-based.
    /// </summary>
    public class Table : ObneMex.Table
    {
        private readonly List<Row> rows = new List<Row>();

        internal Table(string name, List<Column> columns)
        {
            Name = name;
            Columns = columns;
        }

        public string Name { get; }
        public List<Column> Columns { get; }

        public int RowCount
        {
            get { return rows.Count; }
        }

        public Row Rows(int index)
        {
            return rows[index - 1];
        }

        /// <summary>The column is given by number or by name.</summary>
        public object Value(int row, object column)
        {
            return rows[row - 1][column];
        }

        public object AppendRow()
        {
            Row row = new Row(this);
            rows.Add(row);
            return row;
        }

        internal IEnumerable<Row> AllRows
        {
            get { return rows; }
        }

        internal void Clear()
        {
            rows.Clear();
        }

        internal int ColumnIndex(object column)
        {
            string name = column as string;
            int index = name == null ? Convert.ToInt32(column) - 1 : Columns.FindIndex(c => string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase));
            if (index < 0 || index >= Columns.Count)
            {
                throw new ArgumentException("No column " + column + " in table " + Name + ".");
            }
            return index;
        }

        // The interop interface's other members: nothing in the program calls them.
        void _CSAPTaFacTable.DeleteTable() { throw new NotSupportedException(); }
        /// <summary>
        /// These explicit members of the interop table interface throw NotSupportedException in
        /// this stub, unlike the real table object, which carries out each of them.
        /// </summary>
        void _CSAPTaFacTable.FreeTable() { throw new NotSupportedException(); }
        object _CSAPTaFacTable.SelectToMatrix(object RowVector, int RowAssocIndex, object ColumnVector, int ColumnAssocVector, int DataAssocIndex) { throw new NotSupportedException(); }
        object _CSAPTaFacTable.SelectMatrixToNumber(object RowVector, int RowAssocIndex, object ColumnVector, int ColumnAssocIndex, int DataAssocIndex, int Decimals) { throw new NotSupportedException(); }
        object _CSAPTaFacTable.SelectToVector(object InputData, int InputAssocColumn, int DataColumn) { throw new NotSupportedException(); }
        object _CSAPTaFacTable.SelectVectorToNumber(object InputData, int InputAssocColumn, int DataColumn, int Decimals) { throw new NotSupportedException(); }
        int _CSAPTaFacTable.Refresh() { throw new NotSupportedException(); }
        bool _CSAPTaFacTable.CreateFromHandle(object R3Connection, int TableHandle, string RepositoryEntry, string ParameterName) { throw new NotSupportedException(); }
        bool _CSAPTaFacTable.CreateFromR3Repository(object R3Connection, string RepositoryEntry, string ParameterName) { throw new NotSupportedException(); }
        bool _CSAPTaFacTable.Create(string TableName, int TableLength) { throw new NotSupportedException(); }
        int _CSAPTaFacTable.DetachHandle() { throw new NotSupportedException(); }
        void _CSAPTaFacTable.AttachHandle(int TableHandle) { throw new NotSupportedException(); }
        object _CSAPTaFacTable.BuildTiledRanges(int Size) { throw new NotSupportedException(); }
        bool _CSAPTaFacTable.CreateFromTable(object Mastertable) { throw new NotSupportedException(); }
        object _CSAPTaFacTable.get_Cell(int lRow, object vaColumn) { throw new NotSupportedException(); }
        void _CSAPTaFacTable.set_Cell(int lRow, object vaColumn, object p2) { throw new NotSupportedException(); }
        bool _CSAPTaFacTable.DeleteRow(object What) { throw new NotSupportedException(); }
        object _CSAPTaFacTable.InsertRow(object What) { throw new NotSupportedException(); }
        string _CSAPTaFacTable.get_ColumnName(int lColumn) { throw new NotSupportedException(); }
        void _CSAPTaFacTable.set_ColumnName(int lColumn, string p1) { throw new NotSupportedException(); }
        bool _CSAPTaFacTable.CreateFromRFCFields(int FieldTableHandle, int TableHandle, bool bIsBigEndian) { throw new NotSupportedException(); }
        object _CSAPTaFacTable.FetchGrid(int lRowIdx, int lRowMaxIndex, int lColIdx, int lColMaxIdx, int lDataIdx) { throw new NotSupportedException(); }
        bool _CSAPTaFacTable.CreateFromRFCFieldsEx(object lpUnkFieldTable, object lpUnkTable, bool bIsBigEndian) { throw new NotSupportedException(); }
        object _CSAPTaFacTable.get__Value(int lRow, object vaColumn) { throw new NotSupportedException(); }
        void _CSAPTaFacTable.set__Value(int lRow, object vaColumn, object p2) { throw new NotSupportedException(); }
        void _CSAPTaFacTable.AppendGridData(int lRowIndexColumn, int lColIndexColumn, int lDataIndexColumn, object newValue) { throw new NotSupportedException(); }
        void _CSAPTaFacTable.CutExtraStrings(int bCutExtraStrings) { throw new NotSupportedException(); }
        void _CSAPTaFacTable.SetGuiCP(int bguiCP) { throw new NotSupportedException(); }
    }

    public class Row
    {
        private readonly Table table;
        private readonly object[] values;

        internal Row(Table table)
        {
            this.table = table;
            values = Enumerable.Repeat((object)"", table.Columns.Count).ToArray();
        }

        /// <summary>The field is given by number (1-based) or by name.</summary>
        public object this[object field]
        {
            get { return values[table.ColumnIndex(field)]; }
            set { values[table.ColumnIndex(field)] = value; }
        }
    }

    /// <summary>
    /// A field of a table or structure: name, ABAP type, length, decimals and text.
    /// </summary>
    public class Column : ObneMex.Column
    {
        internal Column(string name, string abapType, int length, int decimals, string text)
        {
            Name = name;
            TypeName = abapType;
            IntLength = length;
            Decimals = decimals;
            Text = text;
        }

        public string Name { get; }
        public int Index { get; internal set; }
        public int Offset { get; internal set; }
        public int IntLength { get; }
        public int Decimals { get; }
        /// <summary>The ABAP type: C, N, D, T, P, I, F or X.</summary>
        public string TypeName { get; }
        internal string Text { get; }

        public CRFCType Type
        {
            get
            {
                switch (TypeName)
                {
                    case "D": return CRFCType.RfcTypeDate;
                    case "P": return CRFCType.RfcTypeBCD;
                    case "T": return CRFCType.RfcTypeTime;
                    case "X": return CRFCType.RfcTypeHex;
                    case "N": return CRFCType.RfcTypeNum;
                    case "F": return CRFCType.RfcTypeFloat;
                    case "I": return CRFCType.RfcTypeLong;
                    default: return CRFCType.RfcTypeChar;
                }
            }
        }

        // The interop interface's members: nothing in the program calls them.
        void _CSAPTaFacColumn.Clear() { throw new NotSupportedException(); }
        /// <summary>
        /// The interop column members throw NotSupportedException in this stub, unlike the real
        /// column object, which carries them out.
        /// </summary>
        object _CSAPTaFacColumn.get__Value(int lWhere) { throw new NotSupportedException(); }
        void _CSAPTaFacColumn.set__Value(int lWhere, object p1) { throw new NotSupportedException(); }
        object _CSAPTaFacColumn.get_Cell(int lRow, object vaColumn) { throw new NotSupportedException(); }
        void _CSAPTaFacColumn.set_Cell(int lRow, object vaColumn, object p2) { throw new NotSupportedException(); }
    }
}
