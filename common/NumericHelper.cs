/*
 * Parses text and objects loosely into numbers. It accepts decimal text in the current culture,
 * hex with a "0x" or "&H" prefix, and the words true or false. Every method returns false or 0
 * instead of throwing when the input cannot be parsed.
 */
using System.Globalization;
using System;

internal static class NumericHelper
{
  /// <summary>
  /// Null gives false. Strings are tried as a double in the current culture with NumberStyles.Any,
  /// then as hex after a "0x" or "&amp;H" prefix. Other objects are tried through their ToString
  /// text.
  /// </summary>
  internal static bool IsNumeric(object expression)
  {
    if (expression == null)
      return false;
    if (expression is string str)
    {
      double number;
      if (double.TryParse(str, NumberStyles.Any, CultureInfo.CurrentCulture, out number))
        return true;
      if (str.StartsWith("0x", StringComparison.OrdinalIgnoreCase))
      {
        long hexNumber;
        if (long.TryParse(str.Substring("0x".Length), NumberStyles.AllowHexSpecifier, CultureInfo.CurrentCulture, out hexNumber))
          return true;
      }
      else
      {
        long hexNumber;
        if (str.StartsWith("&H", StringComparison.OrdinalIgnoreCase) && long.TryParse(str.Substring("&H".Length), NumberStyles.AllowHexSpecifier, CultureInfo.CurrentCulture, out hexNumber))
          return true;
      }
    }
    else
    {
      double number;
      if (double.TryParse(expression.ToString(), out number))
        return true;
    }
    // Both branches end here, so "True" or "false" also count as numeric.
    bool flag;
    return bool.TryParse(expression.ToString(), out flag);
  }

  /// <summary>
  /// A valid hex prefix returns the hex value. If the hex text fails, the prefix scan below runs on
  /// the whole string.
  /// </summary>
  internal static double Val(string expression)
  {
    double number;
    if (expression == null)
      return 0.0;
    if (expression.StartsWith("0x", StringComparison.OrdinalIgnoreCase))
    {
      long hexNumber;
      if (long.TryParse(expression.Substring("0x".Length), NumberStyles.AllowHexSpecifier, CultureInfo.CurrentCulture, out hexNumber))
        return hexNumber;
    }
    else
    {
      long hexNumber;
      if (expression.StartsWith("&H", StringComparison.OrdinalIgnoreCase) && long.TryParse(expression.Substring("&H".Length), NumberStyles.AllowHexSpecifier, CultureInfo.CurrentCulture, out hexNumber))
        return hexNumber;
    }
    // Tries ever-shorter prefixes and returns the longest one that parses. For example, "12abc"
    // fails until "12", which gives 12. Text with no parsable prefix gives 0.
    for (int length = expression.Length; length > 0; --length)
    {
      if (double.TryParse(expression.Substring(0, length), out number))
        return number;
    }
    return 0.0;
  }

  /// <summary>
  /// Tries the ToString text as a double, then as a boolean, where true gives -1 and false gives 0,
  /// then as a date, which gives its day of month, so "2020-03-15" yields 15.
  /// </summary>
  internal static double Val(object expression)
  {
    double number;
    if (expression == null)
      return 0.0;
    if (double.TryParse(expression.ToString(), out number))
      return number;
    bool flag;
    if (bool.TryParse(expression.ToString(), out flag))
      return flag ? -1.0 : 0.0;
    DateTime date;
    return DateTime.TryParse(expression.ToString(), out date) ? date.Day : 0.0;
  }

  internal static int Val(char expression)
  {
    int digit;
    return int.TryParse(expression.ToString(), out digit) ? digit : 0;
  }
}
