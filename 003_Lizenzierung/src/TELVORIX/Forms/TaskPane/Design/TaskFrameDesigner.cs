/*
 * Sets design-time behavior for a scrollable task frame control. It accepts only a
 * TaskPaneDesigner as parent, and removes resize handles while the control sits in a TaskPane. It
 * also swaps the AutoScroll and RightToLeft entries in the property list for descriptors built
 * against this designer type.
 */
namespace TELVORIX.Forms.TaskPane.Design
{
    using System;
    using System.Collections;
    using System.ComponentModel.Design;
    using System.ComponentModel.Design.Serialization;
    using System.ComponentModel;
    using System.Security.Permissions;
    using System.Windows.Forms.Design;
    using System.Windows.Forms;

    /// <summary>
    /// Under code access security, this demands unmanaged-code permission from callers.
    /// </summary>
    [SecurityPermissionAttribute(SecurityAction.Demand, Flags=SecurityPermissionFlag.UnmanagedCode)]
    public class TaskFrameDesigner : ScrollableControlDesigner
    {
        internal bool __autoScroll;
        internal bool __rootMouseHandling;

        /// <summary>
        /// Both flags start as true for every new designer.
        /// </summary>
        public TaskFrameDesigner() : base()
        {
            _rootMouseHandling = true;
            _autoScroll = true;
        }

        public override bool CanBeParentedTo(IDesigner in_parentDesigner)
        {
            if(in_parentDesigner is TaskPaneDesigner)
            {
                return true;
            }
            return false;
        }

        public override SelectionRules SelectionRules
        {
            get
            {
                SelectionRules rules = base.SelectionRules;
                Control component = this.Control;

                // Sizing is turned off only when the direct parent is a TaskPane. Other parents
                // keep the base rules.
                if(component.Parent is TaskPane)
                {
                    rules = rules & ~SelectionRules.AllSizeable;
                }

                return rules;
            }
        }

        /// <summary>
        /// The base method must run first so the two entries already exist to be replaced. A name
        /// missing from the dictionary is skipped. The new descriptors carry no extra attributes.
        /// </summary>
        protected override void PreFilterProperties(IDictionary in_properties)
        {
            base.PreFilterProperties(in_properties);
            String[] propNames = new String[]
            { "AutoScroll", "RightToLeft"};

            PropertyDescriptor propDesc;
            Attribute[] attrs = new Attribute[]{};
            for (int i = 0; i < propNames.Length; i++)
            {
                propDesc = (PropertyDescriptor)in_properties[propNames[i]];
                if(propDesc != null)
                {
                    in_properties[propNames[i]] = TypeDescriptor.CreateProperty(typeof(TaskFrameDesigner), propDesc, attrs);
                }
            }
        }

        /// <summary>
        /// Private accessors over the internal fields above.
        /// </summary>
        private bool _autoScroll
        {
            get
            {
                return __autoScroll;
            }
            set
            {
                __autoScroll = value;
            }
        }

        private bool _rootMouseHandling
        {
            get
            {
                return __rootMouseHandling;
            }
            set
            {
                __rootMouseHandling = value;
            }
        }
    }
}
