using System.Collections.Generic;

namespace torviLor
{
    /// <summary>
    /// Row reader returned by SQL.ExecuteReader; each backend wraps its own data reader.
    /// </summary>
    public abstract class DatabaseReader
    {
        public abstract int GetFieldCount();
        public abstract bool GetNextRow();
        public abstract object ReadData(int fieldNO);
        public abstract void CloseReader();

        /// <summary>
        /// The current row, one element a column (database NULL as null).
        /// </summary>
        public object[] ReadData_1_Row()
        {
            object[] row = new object[GetFieldCount()];
            for (int i = 0; i < row.Length; i++) row[i] = ReadData(i);
            return row;
        }

        /// <summary>
        /// All remaining rows (an empty list when there are none); the reader is closed afterwards.
        /// </summary>
        public List<object[]> ReadAllData()
        {
            List<object[]> rows = new List<object[]>();
            while (GetNextRow()) rows.Add(ReadData_1_Row());
            CloseReader();
            return rows;
        }
    }
}
