/*
 * Supplies the Crystal Reports caching layer with a way to build crRaportComparativ instances. The
 * engine asks CreateReport for a fresh report and reads the cache properties. Those properties
 * return fixed values, so every setter ignores what is assigned.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using CrystalDecisions.Shared;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.ReportSource;


namespace Garneto.ComparativInvestitii 
{
    [ToolboxBitmap(typeof(ExportOptions), "report.bmp")]
    public class CachedcrRaportComparativ : System.ComponentModel.Component, ICachedReport 
    {
        public CachedcrRaportComparativ() 
        {
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool IsCacheable 
        {
            get 
            {
                // Fixed at true; the empty setter means assignments from the designer or from code
                // have no effect.
                return true;
            }
            set 
            {
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool ShareDBLogonInfo 
        {
            get 
            {
                // Database logon information is never shared between cached instances.
                return false;
            }
            set 
            {
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual System.TimeSpan CacheTimeOut 
        {
            get 
            {
                return CachedReportConstants.DEFAULT_TIMEOUT;
            }
            set 
            {
            }
        }
        
        public virtual ReportDocument CreateReport() 
        {
            crRaportComparativ rpt = new crRaportComparativ();
            // Passing this component's Site gives the new report the same design-time container as
            // this wrapper.
            rpt.Site = this.Site;
            return rpt;
        }

        public virtual string GetCustomizedCacheKey(RequestContext request) 
        {
            // Null means no customized cache key is supplied for any request.
            string key = null;
            return key;
        }
    }
}
