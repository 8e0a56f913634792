namespace TELLERA.AppFacadeTranslator.PlatformServices
{
    using System;
    using System.Globalization;

    public class SafeTypeConverter
    {
        /// <summary>
        /// Parses with the current culture; ToInt64("12a", 5) returns 5 and ToInt64(null) returns
        /// 0.
        /// </summary>
        public static long ToInt64(object val, long defaultValue = 0)
        {
            long returnValue = defaultValue;
            long parsedValue = 0;
            if (val != null && long.TryParse(val.ToString(), out parsedValue))
            {
                returnValue = parsedValue;
            }
            return returnValue;
        }

        /// <summary>
        /// Returns null rather than 0 on null or unparsable input, so a missing value can be told
        /// apart from zero.
        /// </summary>
        public static int? ToNullableInt32(object val)
        {
            int? returnValue = null;
            int parsedValue = 0;
            if (val != null && int.TryParse(val.ToString(), out parsedValue))
            {
                returnValue = parsedValue;
            }
            return returnValue;
        }


        /// <summary>
        /// Works on the text form, so the double 3.7 becomes "3.7", which Int32.TryParse rejects,
        /// giving defaultValue rather than 3.
        /// </summary>
        public static Int32 ToInt32(object val, int defaultValue = 0)
        {
            int returnValue = defaultValue;
            int parsedValue = 0;
            if (val != null && Int32.TryParse(val.ToString(), out parsedValue))
            {
                returnValue = parsedValue;
            }
            return returnValue;
        }

        public static Int16 ToInt16(object val, short defaultValue = 0)
        {
            short returnValue = defaultValue;
            short parsedValue = 0;
            if (val != null && Int16.TryParse(val.ToString(), out parsedValue))
            {
                returnValue = parsedValue;
            }
            return returnValue;
        }

		/// <summary>
		/// Enum.TryParse is case-sensitive here and also accepts numeric text, even numbers with no
		/// named member; anything else yields default(T).
		/// </summary>
		public static T ToEnum<T>(object val)
			where T : struct, IConvertible
		{
			T returnValue = default(T);
            T parsedValue = default(T);
			if (val != null && Enum.TryParse<T>(val.ToString(), out parsedValue))
			{
				returnValue = parsedValue;

			}
			return returnValue;
        }

        public static double ToDouble(object val, double defaultValue = 0)
        {
            double returnValue = defaultValue;
            double parsedValue = 0;
            if (val != null && double.TryParse(val.ToString(), out parsedValue))
            {
                returnValue = parsedValue;
            }
            return returnValue;
        }

        public static decimal ToDecimal(object val, decimal defaultValue = 0)
        {
            decimal returnValue = defaultValue;
            decimal parsedValue = 0;
            if (val != null && decimal.TryParse(val.ToString(), out parsedValue))
            {
                returnValue = parsedValue;
            }
            return returnValue;
        }

        /// <summary>
        /// bool.TryParse accepts "True" or "False" in any case; "1" or "yes" yields defaultValue.
        /// </summary>
        public static bool ToBoolean(object val, bool defaultValue = false)
        {
            bool returnValue = defaultValue;
            bool parsedValue = false;
            if (val != null && bool.TryParse(val.ToString(), out parsedValue))
            {
                returnValue = parsedValue;
            }
            return returnValue;
        }

        public static string ToString(object val, string defaultValue = "")
        {
            string returnValue = defaultValue;
            if (val != null)
            {
                returnValue = val.ToString();
            }
            return returnValue;
        }

        /// <summary>
        /// Parses with the invariant culture unless a culture is given; failure yields
        /// DateTime.MinValue.
        /// </summary>
        public static DateTime ToDateTime(object val, CultureInfo cultureInfo = null)
        {
            if (cultureInfo == null)
            {
                cultureInfo = CultureInfo.InvariantCulture;
            }

            DateTime returnValue = DateTime.MinValue;
            DateTime parsedDate;
            if (val != null && DateTime.TryParse(val.ToString(), cultureInfo, DateTimeStyles.None, out parsedDate))
            {
                returnValue = parsedDate;
            }
            return returnValue;
        }

        /// <summary>
        /// Matches exact types only: typeof(int?) or an enum matches none and falls through to
        /// ToString, returning a string instead of the requested type.
        /// </summary>
        public static object ToType(object val, Type type)
        {
            if (type == typeof(short)) return ToInt16(val);
            if (type == typeof(Int32)) return ToInt32(val);
            if (type == typeof(long)) return ToInt64(val);
            if (type == typeof(double)) return ToDouble(val);
            if (type == typeof(decimal)) return ToDecimal(val);
            if (type == typeof(bool)) return ToBoolean(val);
            if (type == typeof(DateTime)) return ToDateTime(val);

            return ToString(val);
        }

        public static void Dispose() { }
    }
}
