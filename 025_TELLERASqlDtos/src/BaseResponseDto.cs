/*
 * Plain data classes carry SQL requests and their results. ExecuteDto, SqlDataSetDto and
 * SqlTableDto inherit Error and ErrorMessage from one base. A data set holds tables, and each
 * table lists its columns and carries its rows as a single string.
 */
using System.Collections.Generic;

namespace TELLERA.SqlDtos
{
    /// <summary>
    /// Because the data set and each table derive from this, a failure can be reported for the
    /// whole set or for one table.
    /// </summary>
    public class BaseResponseDto
    {
        public bool Error { get; set; }
        public string ErrorMessage { get; set; }
    }

    public class DatabaseInfoDto
    {
        public string Server { get; set; }
        public string Database { get; set; }
    }

    public class ExecuteDto : BaseResponseDto
    {
        public int RecordsAffected { get; set; }
        public SqlParameterDto OutputParameter { get; set; }
    }

    public class SqlDataSetDto : BaseResponseDto
    {
        public IEnumerable<SqlTableDto> Tables { get; set; }
    }


    public class SqlRequestDto
    {
        public string AppFacadeUrl { get; set; }
        public string StoredProcedure { get; set; }
        public string Sql { get; set; }

        /// <summary>
        /// Parameters can come in three forms: a SqlParameterCollection, SqlParameterDto items or a
        /// plain SqlParameter list.
        /// </summary>
        public System.Data.SqlClient.SqlParameterCollection Parameters { get; set; }


        public IEnumerable<SqlParameterDto> SqlParameters { get; set; }

        public IEnumerable<System.Data.SqlClient.SqlParameter> SqlParameterList { get; set; }

        public System.Data.SqlClient.SqlParameter OutputParameter { get; set; }

        public bool NoTimeOut { get; set; }

        public string TempConnectionString { get; set; }
    }

    public class SqlServerInfoDto
    {
        public string Edition { get; set; }
        public int SQLVersion { get; set; }
        public int SQLServicePack { get; set; }
    }

    public class SqlTableDto : BaseResponseDto
    {
        public IEnumerable<SqlDataColumn> Columns { get; set; }
        /// <summary>
        /// Rows are stored as one string rather than typed values, so readers must interpret them
        /// against Columns.
        /// </summary>
        public string Data { get; set; }
    }

    public class SqlDataColumn
    {
        public string Name { get; set; }
        public string Type { get; set; }
        public bool AllowDbNull { get; set; }
        public int MaxLength { get; set; }
        public bool Unique { get; set; }
    }
}
