using System;
using System.ComponentModel;

namespace BrariRen.Licensing
{
    /// <summary>
    /// Base licence provider of the BrariRen components. A licence needs a valid key for the
    /// product, and no key exists, so it grants none.
    /// </summary>
    public abstract class ELNEROLicenseProvider : LicenseProvider
    {
        #region Properties
        protected abstract long Code { get; }
        protected abstract bool IsTrial { get; }
        protected abstract string ProductName { get; }
        #endregion

        #region Methods
        protected abstract string GetLicensedProductName();

        /// <summary>
        /// Gives no licence: null, or a LicenseException naming the licensed product when
        /// allowExceptions is set.
        /// </summary>
        public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
        {
            if (allowExceptions)
            {
                throw new LicenseException(type, instance, "No valid licence key was found for " + GetLicensedProductName() + ".");
            }
            return null;
        }
        #endregion
    }
}
