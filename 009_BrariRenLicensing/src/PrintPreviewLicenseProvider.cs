/*
 * Fills in the base provider's overridable values with constants for the PrintPreview product,
 * marked as not a trial, and builds the licensed product name from them.
 */
using System;
using System.Security.Permissions;
using System.Windows.Forms;

namespace BrariRen.Licensing
{
    public sealed class PrintPreviewLicenseProvider : ELNEROLicenseProvider
    {
        #region Properties
        protected override long Code { get { return 8L; } }
        protected override bool IsTrial { get { return false; } }
        protected override string ProductName { get { return "PrintPreview"; } }
        #endregion

        #region Methods
        protected override string GetLicensedProductName()
        {
            string sProductName = this.ProductName;
            // Appends to ProductName, so the result is "PrintPreview Full Version" and follows any
            // change to ProductName.
            sProductName += " Full Version";

            return sProductName;
        }
        #endregion
    }
}
