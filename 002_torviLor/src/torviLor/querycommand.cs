/*
 * Builds one SELECT statement as text from a table, a field list and optional join, where,
 * order-by and limit settings. The setters only store values, and GetDatabaseCommand assembles the
 * string, so settings can be applied in any order before that call. Database passes the result to
 * progDB for execution.
 */
using System.Collections.Generic;
using System.Linq;
using System.Text;

namespace torviLor
{
    public class QueryCommand
    {
        private string TableName;
        private List<string> FieldName;
        private string Condition;
        private string OrderField;
        private OrderType order_type;
        /// <summary>
        /// A value of -1 means no limit or offset is set; GetDatabaseCommand writes a limit only
        /// when it is above zero.
        /// </summary>
        private int Limit = -1;
        private int Offset = -1;

        private List<JoinType> join_type_list = new List<JoinType>();
        private List<string> JoinTable_list = new List<string>();
        private List<string> JoinCondition_list = new List<string>();
        private List<string> JoinField_list = new List<string>();

        /// <summary>
        /// Condition starts empty and OrderField null, so a new command produces no where or order
        /// by clause.
        /// </summary>
        public QueryCommand(string tableName, string fieldName)
        {
            TableName = tableName;

            FieldName = new List<string>();
            FieldName.Add(fieldName);
        
            Condition = string.Empty;
        }
        public QueryCommand(string tableName, string[] fieldName)
        {
            TableName = tableName;
            FieldName = new List<string>(fieldName);
            
            Condition = string.Empty;
        }
        public void SetCondition(string condition)
        {
            Condition = condition;
        }

        public void SetOrderOption(string field, OrderType type)
        {
            OrderField = field;
            order_type = type;
        }

        public void SetNoOfData(int limit)
        {
             Limit = limit;
        }
        public void SetNoOfData(int limit, int offset)
        {
            Limit = limit;
            Offset = offset;
        }
        /// <summary>
        /// The join type, table and condition lists are kept parallel by index, while the join's
        /// fields are stored already qualified as table.field.
        /// </summary>
        public void AddJoinTable(JoinType type, string join_table, string[] query_field, string join_condition)
        {
            join_type_list.Add(type);
            JoinTable_list.Add(join_table);
            foreach (var item in query_field)
            {
                JoinField_list.Add(join_table + "." + item);
            }
            JoinCondition_list.Add(join_condition);
        }

        /// <summary>
        /// With joins, main fields are qualified with TableName and join fields follow them. For
        /// example, renveto_config with field SiteName and SetNoOfData(1) gives select SiteName
        /// from renveto_config limit 1;. An empty field list makes field_list[0] throw.
        /// </summary>
        public string GetDatabaseCommand()
        {
            StringBuilder sb_join = new StringBuilder();

            List<string> field_list = new List<string>();

            if (JoinTable_list.Count > 0)
            {
                // has join table
                foreach (var query_name in FieldName)
                {
                    field_list.Add(TableName + "." + query_name);
                }
                field_list.AddRange(JoinField_list);

                for (int i = 0; i < JoinTable_list.Count; i++)
                {
                    if (join_type_list[i] == JoinType.InnerJoin)
                    {
                        sb_join.Append(" inner join " + JoinTable_list[i]);
                    }
                    else if (join_type_list[i] == JoinType.LeftJoin)
                    {
                        sb_join.Append(" left outer join " + JoinTable_list[i]);
                    }
                    sb_join.Append(" on " + JoinCondition_list[i]);
                }
            }
            else
            {
                field_list.AddRange(FieldName);
            }

            StringBuilder sb2 = new StringBuilder();

            sb2.Append("select " + field_list[0]);
            for (int i = 1; i < field_list.Count; i++)
            {
                sb2.Append("," + field_list[i]);
            }

            sb2.Append(" from " + TableName);
            if (sb_join.Length > 0)
            {
                sb2.Append(sb_join.ToString());
            }

            // where
            if (!string.IsNullOrEmpty(Condition))
            {
                sb2.Append(" where " + Condition);
            }
            // order by
            if (!string.IsNullOrEmpty(OrderField))
            {
                // The enum member's name is written directly as the sort keyword.
                sb2.Append(" order by " + OrderField + " " + order_type.ToString());
            }
            // limit
            if (Limit > 0)
            {
                sb2.Append(" limit " + Limit.ToString());
                // An offset is added only when a positive limit is also set; an offset alone is
                // dropped.
                if (Offset >= 0)
                {
                    sb2.Append(" offset " + Offset.ToString());
                }
            }
            sb2.Append(";");
            return sb2.ToString();
        }
    }
}
