/*
 * Sends JSON POST requests to a service and turns the JSON replies into DTOs, DataViews,
 * DataTables and DataSets. The service's base address comes either from the current user's
 * registry or from the request DTO. Login keeps the user name, password and returned token in
 * static fields. Later calls send that token, and through GetResponseWrapper they log in again and
 * retry once when the server answers 401; calls made before Login send no Authorization header.
 * GetSqlTable rebuilds typed tables from the server's column list and JSON rows, repairing
 * mismatched column types with ChangeColumnType and ConvertByteColumn.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Runtime.Serialization.Json;
using System.Text;
using System.Xml;
using TELLERA.Kernel;
using TELLERA.QueryRequestDtos.Login;
using TELLERA.QueryResponseDtos.Login;
using TELLERA.SqlDtos;
using Microsoft.Win32;
using Newtonsoft.Json;

namespace TELLERA.AppFacadeTranslator
{
    public static class DataConverter
    {
        /// <summary>
        /// Stays null until Login runs, so GetAutenticationToken returns null and earlier requests
        /// go out without an Authorization header.
        /// </summary>
        private static LoginResponseDto _loginResponse;
        /// <summary>
        /// The user name and password are kept so GetResponseWrapper can log in again with the same
        /// credentials after a 401 reply.
        /// </summary>
        private static string _userName;
        private static string _password;

        /// <summary>
        /// The credentials are stored before the request is sent, so a failed login still replaces
        /// them. This calls GetResponse directly, so a 401 here propagates instead of starting
        /// another login. It returns the token and its expiry from the deserialized reply.
        /// </summary>
        public static Tuple<string, DateTime> Login(string userName, string password)
        {
            _userName = userName;
            _password = password;
            var request = new LoginRequestDto {Username = userName, Password = password};
            string response = GetResponse(GetUrl(), "Login", request);
            _loginResponse = JsonConvert.DeserializeObject<LoginResponseDto>(response);
            return new Tuple<string, DateTime>(_loginResponse.Token, _loginResponse.Expires);
        }

        /// <summary>
        /// Only a WebException carrying an HTTP 401 response is handled: it logs in again with the
        /// stored user name and password and retries once with the new token. A 401 on that retry
        /// propagates. Any other WebException is rethrown, and a login that yields an empty token
        /// makes this return an empty string.
        /// </summary>
        public static string GetResponseWrapper(string url, string method, object parameters = null, string authToken = null)
        {
            try
            {
                return GetResponse(url, method, parameters, authToken);
            }
            catch (WebException webEx)
            {
                // Response is null for failures with no HTTP reply, such as timeouts or name
                // resolution errors, and those take the rethrow branch.
                var response = webEx.Response as HttpWebResponse;
                if (response != null && response.StatusCode == HttpStatusCode.Unauthorized)
                {
                    var tuple = Login(_userName, _password);
                    if (!string.IsNullOrEmpty(tuple.Item1))
                    {
                        return GetResponse(url, method, parameters, tuple.Item1);
                    }
                }
                else throw;
            }

            return string.Empty;
        }

        /// <summary>
        /// Builds one client per call and serializes parameters with GetJsonSerializerSettings;
        /// null parameters give an empty body. The Authorization header is added only for a
        /// non-empty token, and the post goes to base address, then service path, then method. It
        /// returns the raw reply text.
        /// </summary>
        public static string GetResponse(string url, string method, object parameters = null, string authToken = null)
        {
            using (var wc = new ExtendedWebClient
                   {
                       Encoding = Encoding.UTF8,
                       Timeout = -1,
                       AllowWriteStreamBuffering = false
                   })
            {
                wc.Headers.Add("Content-Type", "application/json; charset=utf-8");
                if (!string.IsNullOrEmpty(authToken))
                    wc.Headers.Add("Authorization", authToken);
                string postData = parameters == null ? string.Empty : JsonConvert.SerializeObject(parameters, GetJsonSerializerSettings());
                // Guarantees a separator before the service path, so a base ending in "app" and
                // method "GetAreas" give ".../app/" followed by the service path and "GetAreas".
                if (!url.EndsWith("/"))
                    url += "/";
                var bytes = Encoding.UTF8.GetBytes(postData);
                // Skipped for an empty body, so parameterless calls such as GetDatabaseInfo send
                // no HMACContent header.
                if (bytes.Length != 0)
                {
                    using (var ms = new MemoryStream(bytes))
                    {
                        var quotas = new XmlDictionaryReaderQuotas();
                        // The JSON is read through the platform's JSON-to-XML mapping. The first
                        // Read lands on the root element and ReadOuterXml consumes it whole, so sb
                        // ends up holding one XML document for the entire payload.
                        var jsonReader = JsonReaderWriterFactory.CreateJsonReader(ms, quotas);
                        var sb = new StringBuilder();
                        var settings = new XmlReaderSettings();
                        settings.DtdProcessing = DtdProcessing.Ignore;
                        using (var reader = XmlReader.Create(jsonReader, settings))
                        {
                            while (reader.Read())
                            {
                                sb.Append(reader.ReadOuterXml());
                            }
                        }

                        // The XML text goes through EncryptXML and the result is sent as the
                        // HMACContent header. It is derived from the same postData that forms the
                        // body, so the two must stay in step if serialization changes.
                        var encryption = new EncryptionProvider();
                        var content = encryption.EncryptXML(sb.ToString());
                        wc.Headers.Add("HMACContent", content);
                    }
                }

                string response = string.Empty;
                string requestUrl = string.Empty;
                try
                {
                    requestUrl = string.Format("{0}AppFacadeService.svc/{1}", url, method);
                    response = wc.UploadString(requestUrl, postData);
                }
                catch (WebException webEx)
                {   
                    // When the error text reports a closed connection, the pooled connections of
                    // the client's connection group for this base address are dropped and the post
                    // is repeated once. A second failure propagates, and any other error is
                    // rethrown to the caller.
                    if (webEx.Message.Contains("The underlying connection was closed"))
                    {
                        ServicePointManager.FindServicePoint(new Uri(url)).CloseConnectionGroup(ExtendedWebClient.ConnectionGroupName);
                        response = wc.UploadString(url + "AppFacadeService.svc/" + method, postData);
                    }
                    else
                        throw webEx;
                }

                return response;
            }
        }

        private static string GetUrl()
        {
            // Reads the AppFacadeUrl value from a fixed subkey under the current user's hive.
            // OpenSubKey returns null when the key is missing, so the key and value must exist or
            // this throws.
            var rootFolder = "Software\\TELLERA Software\\Version 44.1";
            return Registry.CurrentUser.OpenSubKey(rootFolder, true).GetValue("AppFacadeUrl").ToString();
        }

        /// <summary>
        ///     This method will return a dataview while also handling a token request should it be required
        /// </summary>
        /// <param name="method"></param>
        /// <param name="parameters"></param>
        /// <returns>DataView</returns>
        public static DataView GetData<T>(string method, object parameters = null)
        {
            // Sends the current token through GetResponseWrapper, deserializes a JSON array of T
            // and flattens it with ToDataTable into a table named Data. Callers reach that table
            // through the returned view's Table property.
            var response = GetResponseWrapper(GetUrl(), method, parameters, GetAutenticationToken());
            var listDto = JsonConvert.DeserializeObject<List<T>>(response, GetJsonSerializerSettings());
            return listDto.ToDataTable().DefaultView;
        }

        private static string GetAutenticationToken()
        {
            return _loginResponse == null ? null : _loginResponse.Token;
        }


        /// <summary>
        ///     This method will return custom dto objects
        /// </summary>
        /// <param name="method"></param>
        /// <param name="parameters"></param>
        /// <returns>custom Dto</returns>
        public static T GetDataSetDto<T>(string method, object parameters = null)
        {
            // Uses GetResponse with no token, so no Authorization header is sent and a 401 is not
            // retried. The reply is deserialized straight into T with the shared settings.
            var response = GetResponse(GetUrl(), method, parameters, null);
            return JsonConvert.DeserializeObject<T>(response, GetJsonSerializerSettings());
        }

        /// <summary>
        ///     This method will return a dataset composed from the supplied sqlRequestDto
        /// </summary>
        /// <param name="requestDto"></param>
        /// <returns>DataSet</returns>
        public static DataSet GetDataSet(SqlRequestDto requestDto)
        {
            // The outer envelope is read with default serializer settings; only the JSON inside
            // each table's Data goes through GetJsonSerializerSettings in GetSqlTable. A set Error
            // flag becomes an Exception carrying the server's message.
            var response = GetResponseWrapper(requestDto.AppFacadeUrl, "GetDataSet", requestDto, GetAutenticationToken());
            var dto = JsonConvert.DeserializeObject<SqlDataSetDto>(response);
            if (dto.Error) throw new Exception(dto.ErrorMessage);
            var ds = new DataSet("Data");
            var i = 0;
            foreach (var table in dto.Tables)
            {
                // Tables are named Data, Data1, Data2 and so on, so three tables yield Data, Data1
                // and Data2.
                ds.Tables.Add(GetSqlTable(table, i == 0 ? "Data" : "Data" + i));
                i++;
            }

            return ds;
        }

        /// <summary>
        ///     This method will return a datatable composed from the supplied sqlRequestDto
        /// </summary>
        /// <param name="requestDto"></param>
        /// <returns>DataTable</returns>
        public static DataTable GetDataTable(SqlRequestDto requestDto)
        {
            var response = GetResponseWrapper(requestDto.AppFacadeUrl, "GetDataTable", requestDto, GetAutenticationToken());
            var dto = JsonConvert.DeserializeObject<SqlTableDto>(response);
            if (dto.Error) throw new Exception(dto.ErrorMessage);
            return GetSqlTable(dto);
        }

        /// <summary>
        ///     This method will return the results from executing the supplied sqlRequestDto
        /// </summary>
        /// <param name="requestDto"></param>
        /// <returns>ExecuteDto</returns>
        public static ExecuteDto Execute(SqlRequestDto requestDto)
        {
            var response = GetResponseWrapper(requestDto.AppFacadeUrl, "Execute", requestDto, GetAutenticationToken());
            var dto = JsonConvert.DeserializeObject<ExecuteDto>(response);
            if (dto.Error) throw new Exception(dto.ErrorMessage);
            return dto;
        }

        /// <summary>
        ///     This method will return a datatable schema composed from the supplied sqlRequestDto
        /// </summary>
        /// <param name="requestDto"></param>
        /// <returns></returns>
        public static DataTable GetSchemaTable(SqlRequestDto requestDto)
        {
            var response = GetResponseWrapper(requestDto.AppFacadeUrl, "GetSchemaTable", requestDto, GetAutenticationToken());
            var dto = JsonConvert.DeserializeObject<SqlTableDto>(response);
            if (dto.Error) throw new Exception(dto.ErrorMessage);
            return GetSqlTable(dto);
        }

        /// <summary>
        ///     This method will return an open datareader composed from the supplied sqlRequestDto
        /// </summary>
        /// <param name="requestDto"></param>
        /// <returns></returns>
        public static DataTableReader GetDataReader(SqlRequestDto requestDto)
        {
            // The whole table is fetched first, so the reader walks rows in memory and holds no
            // connection.
            var dt = GetDataTable(requestDto);
            return dt.CreateDataReader();
        }

        /// <summary>
        ///     This method will return a datatable populated with the results from executing the supplied sqlRequestDto Sql
        /// </summary>
        /// <param name="requestDto"></param>
        /// <returns>DataTable</returns>
        public static DataTable GetDataTableVerified(SqlRequestDto requestDto)
        {
            // The Verified variants post to the DTO's address with no token, so they neither send
            // Authorization nor log in again on a 401.
            var response = GetResponse(requestDto.AppFacadeUrl, "GetDataTableVerified", requestDto);
            var dto = JsonConvert.DeserializeObject<SqlTableDto>(response);
            if (dto.Error) throw new Exception(dto.ErrorMessage);
            return GetSqlTable(dto);
        }

        /// <summary>
        ///     This method will return a dataset composed from the supplied sqlRequestDto
        /// </summary>
        /// <param name="requestDto"></param>
        /// <returns>DataSet</returns>
        public static DataSet GetDataSetVerified(SqlRequestDto requestDto)
        {
            var response = GetResponse(requestDto.AppFacadeUrl, "GetDataSetVerified", requestDto);
            var dto = JsonConvert.DeserializeObject<SqlDataSetDto>(response);
            if (dto.Error) throw new Exception(dto.ErrorMessage);
            var ds = new DataSet("Data");
            var i = 0;
            foreach (var table in dto.Tables)
            {
                ds.Tables.Add(GetSqlTable(table, i == 0 ? "Data" : "Data" + i));
                i++;
            }

            return ds;
        }

        /// <summary>
        ///     This method will return an open datareader composed from the supplied sqlRequestDto
        /// </summary>
        /// <param name="requestDto"></param>
        /// <returns></returns>
        public static DataTableReader GetDataReaderVerified(SqlRequestDto requestDto)
        {
            var dt = GetDataTableVerified(requestDto);
            return dt.CreateDataReader();
        }

        /// <summary>
        ///     This method will execute the supplied sqlRequestDto Sql
        /// </summary>
        /// <param name="requestDto"></param>
        /// <returns></returns>
        public static ExecuteDto ExecuteVerified(SqlRequestDto requestDto)
        {
            var response = GetResponse(requestDto.AppFacadeUrl, "ExecuteVerified", requestDto);
            var result = JsonConvert.DeserializeObject<ExecuteDto>(response);
            if (result.Error) throw new Exception(result.ErrorMessage);
            return result;
        }

        /// <summary>
        ///     This method will fetch the information to build an ad hoc connection
        /// </summary>
        /// <returns></returns>
        public static DatabaseInfoDto GetDatabaseInfo()
        {
            // Has no parameters, so the body is empty and no HMACContent header is added.
            var response = GetResponse(GetUrl(), "GetDatabaseInfo");
            return JsonConvert.DeserializeObject<DatabaseInfoDto>(response);
        }

        /// <summary>
        ///     This method will convert the table dto into a datatable
        /// </summary>
        /// <param name="dto"></param>
        /// <param name="tableName"></param>
        /// <returns></returns>
        public static DataTable GetSqlTable(SqlTableDto dto, string tableName = "Data")
        {
            // A literal empty JSON array means no rows. The table is then built from the column
            // list alone, each column typed by Type.GetType on its type name.
            if (dto.Data == "[]")
            {
                var schemaTable = new DataTable(tableName);
                foreach (var col in dto.Columns)
                {
                    schemaTable.Columns.Add(new DataColumn(col.Name, Type.GetType(col.Type)));
                }

                return schemaTable;
            }

            // JSON.NET infers column types from the row values, so whole numbers arrive as Int64
            // and, with decimal float handling, fractions arrive as Decimal.
            var jsonTable = JsonConvert.DeserializeObject<DataTable>(dto.Data, GetJsonSerializerSettings());
            jsonTable.TableName = tableName;
            // Selects schema columns whose declared type differs from the inferred one, ignoring
            // System.Type. For example, a column declared System.Int32 but inferred as
            // System.Int64 is selected and converted by ChangeColumnType. Every schema column name
            // must exist in the JSON table, or the lookup yields null and this throws.
            var schemaColumns = dto.Columns.Where(c => c.Type != jsonTable.Columns[c.Name].DataType.ToString() && c.Type != "System.Type").ToList();
            if (!schemaColumns.Any()) return jsonTable;
            foreach (var schemaColumn in schemaColumns)
            {
                if (schemaColumn.Type != jsonTable.Columns[schemaColumn.Name].DataType.ToString())
                {
                    // Byte arrays travel as base64 text, so they are decoded rather than
                    // converted.
                    if (schemaColumn.Type == "System.Byte[]")
                    {
                        ConvertByteColumn(jsonTable, schemaColumn.Name);
                    }
                    else
                    {
                        ChangeColumnType(jsonTable, schemaColumn.Name, Type.GetType(schemaColumn.Type));
                    }
                }
            }

            return jsonTable;
        }

        /// <summary>
        /// Renames columns in order through FixColumnName. A negative columnCount, such as the
        /// default -1, covers every column; otherwise only the first columnCount are renamed, so 2
        /// renames the first two and 0 renames none.
        /// </summary>
        public static void FixAllColumns(DataTable table, int columnCount = -1)
        {
            var cnt = 1;
            foreach (DataColumn col in table.Columns)
            {
                if(columnCount >= 0 && cnt > columnCount)
                    break;
                FixColumnName(table, col.ColumnName);
                cnt++;
            }
        }

        public static void FixColumnName(DataTable table, string columnName)
        {
            if(!table.Columns.Contains(columnName))
                return;
            // The new name is whatever Translation.Translate returns for the current name. A
            // result equal to another column's name makes the DataTable throw a
            // DuplicateNameException.
            table.Columns[columnName].ColumnName = Translation.Translate(columnName);
        }

        /// <summary>
        /// Returns a fresh settings object on each call, with Microsoft-style dates, UTC time zone
        /// handling and decimals for floating values. It is used both for request bodies and for
        /// reading table data, so both sides share one format.
        /// </summary>
        public static JsonSerializerSettings GetJsonSerializerSettings()
        {
            return new JsonSerializerSettings
                   {
                       DateFormatHandling = DateFormatHandling.MicrosoftDateFormat,
                       DateTimeZoneHandling = DateTimeZoneHandling.Utc,
                       FloatParseHandling = FloatParseHandling.Decimal
                   };
        }

        /// <summary>
        ///     This is a utility function that converts a column of a datatable from one type to another
        /// </summary>
        /// <param name="dt">datatable</param>
        /// <param name="columnName">columnname to be changed</param>
        /// <param name="type">type of new column</param>
        private static void ChangeColumnType(DataTable dt, string columnName, Type type)
        {
            if (!dt.Columns.Contains(columnName))
                return;
            var column = dt.Columns[columnName];
            // The temporary name must not match an existing column, or Add throws and the outer
            // catch leaves the table unchanged.
            const string tempColumnName = "$tempcolumn";
            try
            {
                // Add column with new datatype
                var newcolumn = new DataColumn(tempColumnName, type);
                dt.Columns.Add(newcolumn);
                // Placing the new column at the old column's ordinal pushes the old one right, so
                // once the old column is removed the converted one sits in the original position.
                newcolumn.SetOrdinal(dt.Columns.IndexOf(column));

                foreach (DataRow r in dt.Rows)
                {
                    // A value that fails to convert is swallowed and leaves that row's new cell
                    // null, while the remaining rows still convert.
                    try
                    {
                        // Null, DBNull and empty-text values are skipped, leaving the new cell
                        // null.
                        if (!string.IsNullOrEmpty(r[columnName].ToString()))
                        {
                            var value = r[columnName];
                            // Strings bound for a type without IConvertible, such as Guid, go
                            // through its TypeDescriptor converter. Everything else uses
                            // Convert.ChangeType with invariant culture, so 42L becomes Int32 42
                            // and "1.5" becomes Decimal 1.5 whatever the local culture.
                            r[tempColumnName] = value is string && !typeof(IConvertible).IsAssignableFrom(type)
                                ? TypeDescriptor.GetConverter(type).ConvertFromInvariantString((string)value)
                                : Convert.ChangeType(value, type, CultureInfo.InvariantCulture);
                        }
                    }
                    catch (Exception)
                    {
                        
                    }
                }

                // Remove old column
                dt.Columns.Remove(columnName);

                // Give new column the old name
                newcolumn.ColumnName = columnName;
            }
            catch (Exception)
            {
                
            }
        }

        private static void ConvertByteColumn(DataTable dt, string columnName)
        {
            if (!dt.Columns.Contains(columnName))
                return;
            var column = dt.Columns[columnName];
            const string tempColumnName = "$tempcolumn";

            try
            {
                // Add column with new datatype
                var newcolumn = dt.Columns.Add(tempColumnName, Type.GetType("System.Byte[]"));
                newcolumn.SetOrdinal(dt.Columns.IndexOf(column));
                // Commits pending row changes, so every row is Unchanged before the copy begins.
                dt.AcceptChanges();

                foreach (DataRow r in dt.Rows)
                {
                    // Each non-null value must be a base64 string; "AQID" becomes the bytes 1, 2,
                    // 3. A non-string or malformed value throws, the outer catch swallows it and
                    // the loop stops, leaving the original column in place beside the partly
                    // filled temporary one.
                    if (r[columnName] != DBNull.Value)
                        r[tempColumnName] = Convert.FromBase64String((string)r[columnName]);
                }

                // Remove old column
                dt.Columns.Remove(columnName);

                // Give new column the old name
                newcolumn.ColumnName = columnName;
            }
            catch (Exception)
            {
                
            }
        }

        /// <summary>
        /// Extension that turns a list into a table with one column per property reported by
        /// TypeDescriptor, in that order. Nullable types are unwrapped, so an int? property becomes
        /// an Int32 column and a null value becomes DBNull. An empty list yields the columns with
        /// no rows.
        /// </summary>
        public static DataTable ToDataTable<T>(this IList<T> data, string tableName = "Data")
        {
            PropertyDescriptorCollection properties = TypeDescriptor.GetProperties(typeof(T));
            var table = new DataTable(tableName);
            for (int i = 0; i < properties.Count; i++)
            {
                PropertyDescriptor property = properties[i];
                table.Columns.Add(property.Name, Nullable.GetUnderlyingType(property.PropertyType) ?? property.PropertyType);
            }

            // One array is reused for every item; Rows.Add copies the values into the new row, so
            // later overwrites do not touch earlier rows.
            object[] values = new object[properties.Count];
            foreach (T item in data)
            {
                for (int i = 0; i < values.Length; i++)
                {
                    values[i] = properties[i].GetValue(item) ?? DBNull.Value;
                }

                table.Rows.Add(values);
            }

            return table;
        }
    }
}
