/*
 * Validates a seven-character code as its override of PostCodeChecker.Check, requiring letters at
 * positions 0, 2 and 5, digits at 1, 4 and 6, and a space at 3, and returns "OK" or a message.
 */
using System;

using PostCodeCheck;

namespace CanadaCodeCheck
{
  public class CanadaCodeChecker : PostCodeChecker
  {
    public override string Check(string code)
    {
      string ret = "OK";

      // Length is 7.

      if (code.Length != 7)
      {
        ret = "Invalid length";
        return ret;
      }

      // Every position is checked and a later failure overwrites an earlier message, so "1A1 A1A"
      // reports character 6, not character 0.
      for (int i = 0; i < code.Length; i++)
      {
        // Alpha
        switch (i)
        {
          case 0:
          case 2:
          case 5:
            if (!Char.IsLetter(Convert.ToChar(code.Substring(i, 1))))
              ret = "Character " + i + " must be a letter";

            break;
          default:
            break;
        }

        // Numeric
        switch (i)
        {
          case 1:
          case 4:
          case 6:
            if (!Char.IsDigit(Convert.ToChar(code.Substring(i, 1))))
              ret = "Character " + i + " must be a numeric digit";
            break;
          default:
            break;
        }

        // Space
        if (i == 3 && code.Substring(i, 1) != " ")
          ret = "Character 3 must be a space";
      }

      return ret;
    }
  }
}
