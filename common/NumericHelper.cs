using System.Globalization;
using System;

internal static class NumericHelper
{
  /// <summary>
  /// Strings are tried as culture-aware numbers with NumberStyles.Any, then as hex after a "0x" or
  /// "&amp;H" prefix. Other objects are tested through ToString. "True" and "False" also count as
  /// numeric.
  /// </summary>
  internal static bool IsNumeric(object expression)
  {
    if (expression == null)
      return false;
    if (expression is string str)
    {
      double result1;
      if (double.TryParse(str, NumberStyles.Any, (IFormatProvider) CultureInfo.CurrentCulture, out result1))
        return true;
      if (str.StartsWith("0x", StringComparison.OrdinalIgnoreCase))
      {
        long result2;
        if (long.TryParse(str.Substring("0x".Length), NumberStyles.AllowHexSpecifier, (IFormatProvider) CultureInfo.CurrentCulture, out result2))
          return true;
      }
      else
      {
        long result3;
        if (str.StartsWith("&H", StringComparison.OrdinalIgnoreCase) && long.TryParse(str.Substring("&H".Length), NumberStyles.AllowHexSpecifier, (IFormatProvider) CultureInfo.CurrentCulture, out result3))
          return true;
      }
    }
    else
    {
      double result4;
      if (double.TryParse(expression.ToString(), out result4))
        return true;
    }
    bool result5;
    return bool.TryParse(expression.ToString(), out result5);
  }

  /// <summary>
  /// Hex prefixes are tried first. Otherwise the longest leading part that parses wins, so "12abc"
  /// gives 12. Null, empty or non-numeric text gives 0.
  /// </summary>
  internal static double Val(string expression)
  {
    double result;
    if (expression == null)
      return 0.0;
    if (expression.StartsWith("0x", StringComparison.OrdinalIgnoreCase))
    {
      long result1;
      if (long.TryParse(expression.Substring("0x".Length), NumberStyles.AllowHexSpecifier, (IFormatProvider) CultureInfo.CurrentCulture, out result1))
        return (double) result1;
    }
    else
    {
      long result2;
      if (expression.StartsWith("&H", StringComparison.OrdinalIgnoreCase) && long.TryParse(expression.Substring("&H".Length), NumberStyles.AllowHexSpecifier, (IFormatProvider) CultureInfo.CurrentCulture, out result2))
        return (double) result2;
    }
    for (int length = expression.Length; length > 0; --length)
    {
      if (double.TryParse(expression.Substring(0, length), out result))
        return result;
    }
    return 0.0;
  }

  /// <summary>
  /// true gives -1 and false gives 0. Text that parses as a date gives its day of month.
  /// </summary>
  internal static double Val(object expression)
  {
    double result1;
    if (expression == null)
      return 0.0;
    if (double.TryParse(expression.ToString(), out result1))
      return result1;
    bool result2;
    if (bool.TryParse(expression.ToString(), out result2))
      return result2 ? -1.0 : 0.0;
    DateTime result3;
    return DateTime.TryParse(expression.ToString(), out result3) ? (double) result3.Day : 0.0;
  }

  /// <summary>
  /// Any non-digit character gives 0.
  /// </summary>
  internal static int Val(char expression)
  {
    int result;
    return int.TryParse(expression.ToString(), out result) ? result : 0;
  }
}
