using System.Data;

namespace TELLERA.SqlDtos
{
    /// <summary>
    /// Plain form of a SqlParameter that travels as JSON in SqlRequestDto.SqlParameters and back as
    /// ExecuteDto.OutputParameter.
    /// </summary>
    public class SqlParameterDto
    {
        public string ParameterName { get; set; }
        public object Value { get; set; }
        public ParameterDirection Direction { get; set; }
    }
}
