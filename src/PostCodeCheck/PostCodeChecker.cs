/*
 * Test turns Check's message into a pass flag; the base Check returns "OK" for any code, so every
 * code passes.
 */
namespace PostCodeCheck
{
    using System;

    public class PostCodeChecker
    {
        public virtual string Check(string code)
        {
            return "OK";
        }


        public bool Test(string code)
        {
            Boolean result;
            String mess;

            result = false;
            mess = Check(code);
            // Only an exact, case-sensitive "OK" passes.
            if (mess.Equals("OK"))
                result = true;
            return result;
        }
    }
}
