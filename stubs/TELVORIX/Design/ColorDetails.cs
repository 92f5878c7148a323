// Stand-in for the TELVORIX control suite's ColorDetails: the caption's colour provider, which holds nothing here.
using System;

namespace TELVORIX.Design
{
    public class ColorDetails : IDisposable
    {
        /// <summary>Forgets colours derived from the system settings.</summary>
        public void Reset()
        {
        }

        public void Dispose()
        {
        }
    }
}
