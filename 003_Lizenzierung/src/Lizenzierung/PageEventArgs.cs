/*
 * Event data for page events: the evaluation context, the host object and the page. All three have
 * public setters and stay null until a sender assigns them.
 */
using System;
using System.Windows.Forms;

namespace Lizenzierung
{
	internal class PageEventArgs : EventArgs
	{
		internal EvaluationContext ContextValue;
		internal XmlPersistable HostValue;
		internal PageBase PageValue;

		public PageEventArgs()
		{
		}

        /// <summary>
        /// Settable, so a handler or the raiser can fill it in after the object is created.
        /// </summary>
        public EvaluationContext Context
        {
            get
            {
                return ContextValue;
            }
            set
            {
                ContextValue = value;
            }
        }

        public XmlPersistable Host
        {
            get
            {
                return HostValue;
            }
            set
            {
                HostValue = value;
            }
        }

        public PageBase Page
        {
            get
            {
                return PageValue;
            }
            set
            {
                PageValue = value;
            }
        }
    }
}
