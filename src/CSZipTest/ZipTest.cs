/*
 * Prints each sample code before its result, so every result line follows the code it belongs to;
 * one ZipCheck instance handles both US codes, and one CanadaCodeChecker both Canadian checks.
 */
using System;
using ZipCheck;
using CanadaCodeCheck;

namespace CSZipTest{

	class ZipTest{

		[STAThread]
		static void Main(string[] args){
			string usZip = "46290-1097";
			ZipCheck.ZipCheck zc = new ZipCheck.ZipCheck( );
			Console.Write("Checking ");
			Console.WriteLine(usZip);
			Console.WriteLine(zc.Check(usZip));
			string usZip5 = "20500";
			Console.Write("Checking ");
			Console.WriteLine(usZip5);
			Console.WriteLine(zc.Check(usZip5));
			CanadaCodeChecker cc = new CanadaCodeChecker();
			string caZip = "M5W 1E6";
			Console.Write("Checking for Canada ");
			Console.WriteLine(caZip);
			Console.WriteLine(cc.Check(caZip));
			// A ZIP+4-style code is sent to the Canadian checker, so its output shows how that
			// checker treats a non-Canadian format.
			string proZip = "04112-0001";
			Console.Write("Checking for Canada ");
			Console.WriteLine(proZip);
			Console.WriteLine(cc.Check(proZip));
			// Holds the console open until Enter so the results stay visible.
			Console.ReadLine( );
		}

	}
}
