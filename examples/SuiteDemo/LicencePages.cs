using System;
using System.Windows.Forms;
using Lizenzierung;

namespace SuiteDemo
{
    /// <summary>
    /// Opens the licence pages of Lizenzierung as a program that uses the library would (through InternalsVisibleTo):
    /// a real check runs and, as it is denied, its page is shown in a PageNavigator. No licence is made.
    /// </summary>
    internal static class LicencePages
    {
        /// <summary>
        /// page: limit (an ended validity period is checked, denied: the licence-limit page), progress (the product check
        /// runs on the progress page), support, registration or features
        /// </summary>
        internal static int Run(string page)
        {
            using (PageNavigator navigator = new PageNavigator())
            {
                navigator.Context = new EvaluationContext(null, typeof(LicencePages));
                switch (page)
                {
                    case "progress":
                        navigator.Open(new ProgressPage(new LicenseDocument()), false);
                        break;
                    case "support":
                        navigator.Open(new SupportPage(new LicenseDocument()), false);
                        break;
                    case "registration":
                        navigator.Open(new RegistrationForm(new LicenseInfo2(), new LicenseRecord()), false);
                        break;
                    case "features":
                        LicenseDocument product = new LicenseDocument();
                        product.Features.AddRange(new string[] { "Export", "Print", "Network" });
                        navigator.Open(new FeaturesPage(product), false);
                        break;
                    default:
                        // a validity period that ended on 31 December 2020
                        LicenseFeature period = new LicenseFeature();
                        period.EndDate = "2020-12-31";
                        if (period.IsAvailable(navigator.Context))
                        {
                            return 0;
                        }
                        navigator.Open(new LicenseLimitForm(period), false);
                        navigator.Navigated += delegate
                        {
                            // retry and continue check again: while the check is denied, the page stays
                            LicenseState target = navigator.Result;
                            if (target != LicenseState.Retry && target != LicenseState.Continue)
                            {
                                navigator.DialogResult = DialogResult.Cancel;
                            }
                            else if (period.IsAvailable(navigator.Context))
                            {
                                navigator.DialogResult = DialogResult.OK;
                            }
                            else
                            {
                                navigator.Open(new LicenseLimitForm(period), false);
                            }
                        };
                        break;
                }
                return navigator.ShowDialog() == DialogResult.OK ? 0 : 1;
            }
        }
    }
}
