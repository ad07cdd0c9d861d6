using System;

namespace WebEway
{
    public static class UtilityFunction
    {
        // "" for null or DBNull, else the value's text.
        public static string DBNullToStr(object Value)
        {
            return Value == null || Value == DBNull.Value ? "" : Value.ToString();
        }
    }
}
