/*
 * Strongly typed wrapper around the crRaportComparativ.rpt layout embedded in this assembly. The
 * engine finds the layout through the resource names. The section properties expose the report's
 * sections by fixed position.
 */
using System.ComponentModel;
using CrystalDecisions.CrystalReports.Engine;

namespace Garneto.ComparativInvestitii {
    
    
    public class crRaportComparativ : ReportClass {
        
        public crRaportComparativ() {
        }
        
        public override string ResourceName {
            get {
                // The resource properties return constants, so values assigned to them are
                // ignored.
                return "crRaportComparativ.rpt";
            }
            set {
            }
        }
        
        public override bool NewGenerator {
            get {
                return true;
            }
            set {
            }
        }
        
        public override string FullResourceName {
            get {
                // Must match the namespace-qualified name of the embedded .rpt resource for the
                // layout to load.
                return "Garneto.ComparativInvestitii.crRaportComparativ.rpt";
            }
            set {
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public Section Section1 {
            get {
                // Sections are reached by index in ReportDefinition order, so the layout must keep
                // at least six sections in this order. A missing index throws when the property is
                // read.
                return this.ReportDefinition.Sections[0];
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public Section Section2 {
            get {
                return this.ReportDefinition.Sections[1];
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public Section Section3 {
            get {
                return this.ReportDefinition.Sections[2];
            }
        }
        
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public Section DetailSection1 {
            get {
                // The detail section sits at index 3, with three sections before it and two after.
                return this.ReportDefinition.Sections[3];
            }
        }
        
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public Section Section4 {
            get {
                return this.ReportDefinition.Sections[4];
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public Section Section5 {
            get {
                return this.ReportDefinition.Sections[5];
            }
        }
    }
}
