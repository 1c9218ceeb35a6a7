/*
 * Checks one postal code string and returns "OK" or a message naming the problem. Check chooses a
 * path by length. Five characters are read as a number, written back and zero-padded to five, then
 * compared with the input. Ten characters are split into a five-digit start, a separator at index
 * 5 and a four-digit end, and each part is checked the same way. Any other length is rejected.
 */
using System;
using PostCodeCheck; 


namespace ZipCheck
{
	public class ZipCheck : PostCodeChecker
	{

		// method must be defined
		public override string Check ( string code )
		{
			// Use the code provided to determine a valid US zip code
			// Used to make sure the code is a number when padded left by 0
			string convertCode = null;  
			// Used for zip's last 4 digits
			string usZipEnd = null;  
			// Used for zip's Start Section
			string usZipStart = null;
			// Starts as "OK" and is overwritten by each failing check, so the last failure in
			// order is the one returned.
			string result;

			// Initialize result for compare
			result = "OK";
			// Evaluate length of code
			switch ( code.Length )
			{   
				// The total lenth for 5 digit US code
 
				case 5:
					// Get int value of code
					System.Int32.TryParse(code, System.Globalization.NumberStyles.None, null, out int codeValue);
					// Convert back to string
					convertCode = codeValue.ToString();
					// Pad with 0s on left, in string to length evaluation.
					convertCode = convertCode.PadLeft(5,'0');
					// Make sure they're the same value
					if (!code.Equals(convertCode))
						result = "Non numeric characters in 5 digit code";
					break;  // case 5
				// Example: "01234-0567" gives start "01234", read as 1234 and padded back to
				// "01234", and end "0567", read as 567 and padded back to "0567". With a dash at
				// index 5 the result stays "OK". The dash test runs last, so its message replaces
				// any digit message.
				case 10:
					// Pull first 5 for evaluation
					usZipStart = code.Substring(0,5);
					// Get int value of code
					System.Int32.TryParse(usZipStart, System.Globalization.NumberStyles.None, null, out codeValue);
					// Convert back to string
					convertCode = codeValue.ToString();
					// Pad with 0s on left, in string to length evaluation.
					convertCode = convertCode.PadLeft(5,'0');
					// Make sure they're the same value
					if (!usZipStart.Equals(convertCode))
						result = "Non numeric characters in first 5 digits of zip+4 code";
					// Pull last 4 for evaluation
					// Pick up after first five and "-"
					usZipEnd = code.Substring(6,4);
					// Get int value of code
					System.Int32.TryParse(usZipEnd, System.Globalization.NumberStyles.None, null, out codeValue);
					// Convert back to string
					convertCode = codeValue.ToString();
					// Pad with 0s on left, in string to length evaluation.
					convertCode = convertCode.PadLeft(4,'0');
					// Make sure they're the same value
					if (!usZipEnd.Equals(convertCode))
						result = "Non numeric characters in last 4 digits of zip+4 code ";
					// Testing the 6th character for "-"
					// this is 6th character
					if (!code.Substring(5,1).Equals("-"))
						result = "Character between first 5 and last 4 is not -";
					break; // case 10
				default: 
					// Any length other than 5 or 10, including an empty string, ends here with no
					// further checks.
					result = "invalid length";
					break;

			} // switch statement

			// Return result
			return result;

		} // method Check

	} // class ZipCheck

} // namespace ZipCheck
