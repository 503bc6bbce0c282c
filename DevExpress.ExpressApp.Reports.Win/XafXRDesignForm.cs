/*
 * Extends the report designer form so that Open, Save and Save As go through handlers bound to
 * single report commands, each registered with the design panel in the constructor. Save delegates
 * to subscribers of ExecuteSave, and closing a changed report first asks the user whether to save.
 * Report state lives on the design panel, and the handlers and the form both read and write it
 * there. Toolbar layout is saved to and restored from one per-user registry key, and a filter
 * validator is attached whenever the designer host loads. XpoReportDesigner separately wraps the
 * host's type-descriptor filter service and hides the raw data-source properties.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.ComponentModel;
using DevExpress.XtraEditors;
using DevExpress.XtraReports.UserDesigner;
using DevExpress.XtraReports.UI;
using DevExpress.ExpressApp.Win.Core;
using DevExpress.ExpressApp.Utils;
using Microsoft.Win32;
using DevExpress.XtraReports.Design;
namespace DevExpress.ExpressApp.Reports.Win {
    [Obsolete("Use 'XRDesignForm', 'XRDesignRibbonForm' instead.", true)]
    public class XafXRDesignForm : XRDesignFormEx {
        /// <summary>
        /// Holds the same instance registered with the panel, so SaveCommand exposes the live
        /// handler.
        /// </summary>
        private SaveCommandHandler saveCommand;
        private EventHandler ExecuteSaveEvent;
        /// <summary>
        /// The state becomes Saved only after every subscriber returns without throwing; with no
        /// subscriber it throws, so the Save command and the Yes answer on close both fail unless
        /// something handles ExecuteSave.
        /// </summary>
        protected virtual void RaiseExecuteSave() {
            if (ExecuteSaveEvent != null) {
                ExecuteSaveEvent(this, EventArgs.Empty);
                DesignPanel.ReportState = ReportState.Saved;
            }
            else {
                throw new InvalidOperationException("Changes are not saved");
            }
        }
        /// <summary>
        /// Asks only when the state is Changed, and otherwise leaves e.Cancel as it came in; if
        /// saving throws on Yes, the exception leaves OnClosing before e.Cancel is set.
        /// </summary>
        protected override void OnClosing(CancelEventArgs e) {
            if(ReportState == ReportState.Changed) {
                DialogResult dialogResult = Messaging.DefaultMessaging.GetUserChoice(CaptionHelper.GetLocalizedText("Confirmations", "Save"), "Confirmation",
                    MessageBoxButtons.YesNoCancel);
                switch(dialogResult) {
                    case DialogResult.Yes:
                        RaiseExecuteSave();
                        e.Cancel = false;
                        break;
                    case DialogResult.No:
                        e.Cancel = false;
                        break;
                    case DialogResult.Cancel:
                        e.Cancel = true;
                        break;
                }
            }
        }
        /// <summary>
        /// Writes the bar manager layout to the shared registryKey after the base layout is saved,
        /// and skips it when no bar manager exists.
        /// </summary>
        protected override void SaveLayout() {
            base.SaveLayout();
            if (DesignBarManager != null) {
                DesignBarManager.SaveLayoutToRegistry(registryKey);
            }
        }
        /// <summary>
        /// Reads from the same key SaveLayout writes, so a layout saved on close is restored on the
        /// next open.
        /// </summary>
        protected override void RestoreLayout() {
            base.RestoreLayout();
            if (DesignBarManager != null) {
                DesignBarManager.RestoreLayoutFromRegistry(registryKey);
            }
        }
        /// <summary>
        /// Base for handlers that each own exactly one ReportCommand, and every ICommandHandler
        /// member filters by equality with it.
        /// </summary>
        public abstract class CommandHandlerBase : ICommandHandler {
            private XafXRDesignForm form;
            private ReportCommand myCommand;
            protected abstract void HandleCommand(object[] args);
            public CommandHandlerBase(XafXRDesignForm form, ReportCommand myCommand) {
                this.form = form;
                this.myCommand = myCommand;
            }
            #region ICommandHandler Members
            public void HandleCommand(ReportCommand command, object[] args) {
                if(command == myCommand) {
                    HandleCommand(args);
                }
            }
            /// <summary>
            /// Triggers the command through the panel's own command mechanism rather than calling
            /// HandleCommand directly.
            /// </summary>
            public void Execute() {
                form.DesignPanel.ExecCommand(myCommand);
            }
            /// <summary>
            /// Claiming the command sets useNextHandler to false so later handlers in the chain
            /// skip it, while other commands leave the flag as passed in.
            /// </summary>
            public bool CanHandleCommand(ReportCommand command, ref bool useNextHandler) {
                if(command == myCommand) {
                    useNextHandler = false;
                    return true;
                }
                else {
                    return false;
                }
            }
            #endregion
            public XafXRDesignForm Form {
                get { return form; }
            }
            /// <summary>
            /// Same equality test as the ICommandHandler overload, without touching any handler
            /// chain flag.
            /// </summary>
            public bool CanHandleCommand(ReportCommand command) {
                return command == myCommand;
            }
        }
        internal class OpenCommandHandler : CommandHandlerBase {
            public OpenCommandHandler(XafXRDesignForm form)
                : base(form, ReportCommand.OpenFile) {
            }
            /// <summary>
            /// Marks the opened file as Changed, so it counts as unsaved and closing prompts to
            /// save it.
            /// </summary>
            protected override void HandleCommand(object[] args) {
                Form.DesignPanel.OpenReportFile();
                Form.ReportState = ReportState.Changed;
            }
        }
        public class SaveCommandHandler : CommandHandlerBase {
            public SaveCommandHandler(XafXRDesignForm form)
                : base(form, ReportCommand.SaveFile) {
            }
            protected override void HandleCommand(object[] args) {
                Form.RaiseExecuteSave();
            }
        }
        internal class SaveAsCommandHandler : CommandHandlerBase {
            public SaveAsCommandHandler(XafXRDesignForm form)
                : base(form, ReportCommand.SaveFileAs) {
            }
            protected override void HandleCommand(object[] args) {
                // The state is captured before SaveReportAs. If it was Changed, it is forced back
                // to Changed afterwards, so writing a file copy does not count as saving through
                // ExecuteSave. If it was Saved, whatever SaveReportAs leaves stays.
                ReportState state = Form.ReportState;
                Form.DesignPanel.SaveReportAs();
                if(state == ReportState.Changed ) {
                    Form.ReportState = ReportState.Changed;
                }
            }
        }
        /// <summary>
        /// Hides both new-report commands entirely, so reports are only opened or saved through the
        /// handlers registered here.
        /// </summary>
        public XafXRDesignForm() {
            DesignPanel.AddCommandHandler(new OpenCommandHandler(this));
            saveCommand = new SaveCommandHandler(this);
            DesignPanel.AddCommandHandler(saveCommand);
            DesignPanel.AddCommandHandler(new SaveAsCommandHandler(this));
            DesignPanel.SetCommandVisibility(ReportCommand.NewReport, CommandVisibility.None);
            DesignPanel.SetCommandVisibility(ReportCommand.NewReportWizard, CommandVisibility.None);
            DesignPanel.DesignerHostLoaded += new DesignerLoadedEventHandler(DesignPanel_DesignerHostLoaded);
        }
        /// <summary>
        /// The as-cast yields null when the loaded report is not an XafReport, and that null is
        /// what gets passed to Attach.
        /// </summary>
        void DesignPanel_DesignerHostLoaded(object sender, DesignerLoadedEventArgs e) {
            XafReport xafReport = DesignPanel.Report as XafReport;
            new XafReportFilterValidator().Attach(xafReport);
        }
        protected override void Dispose(bool disposing) {
            try {
                base.Dispose(disposing);
                //    The exception occurs when DXReportDesignForm is embedded into a third-party application.
                //    The application container is disposed and tries to dispose the DXReportDesignForm, but DXReportDesignForm is disposed implicitly in this case.
                //    DXReportDesigner's and ReportDesigner's dispose methods raise unhandled exceptions.
                // If the exception occurs while disposing the form, it can be ignored because the form is being disposed anyway.
            } catch { }
        }
        public void StartWizard() {
            XtraReportWizardRunner wizard = new XtraReportWizardRunner(Report);
            wizard.Run();
        }
        /// <summary>
        /// Registry.CurrentUser.Name is "HKEY_CURRENT_USER" with no trailing backslash, so the
        /// subkey is joined with one. Saving and restoring both use this same string.
        /// </summary>
        static string registryKey = Registry.CurrentUser.Name + "\\Software\\Developer Express\\XtraReports";
        /// <summary>
        /// Proxies the panel's state, so the handlers, OnClosing and callers all see one value.
        /// </summary>
        public ReportState ReportState {
            get { return DesignPanel.ReportState; }
            set { DesignPanel.ReportState = value; }
        }
        /// <summary>
        /// Unlike the as-cast on host load, this direct cast throws InvalidCastException when the
        /// panel's report is not an XafReport.
        /// </summary>
        public XafReport Report {
            get { return (XafReport)DesignPanel.Report; }
        }
        public SaveCommandHandler SaveCommand {
            get { return saveCommand; }
        }
        /// <summary>
        /// Custom accessors keep the delegate private, so RaiseExecuteSave can test it for
        /// subscribers.
        /// </summary>
        public event EventHandler ExecuteSave {
            add { ExecuteSaveEvent += value; }
            remove { ExecuteSaveEvent -= value; }
        }
    }
    [Obsolete("Use 'XafXRDesignForm' instead.")]
    [Browsable(false)]
    public class XpoXRDesignForm : XafXRDesignForm {
    }
    public class XpoReportDesigner : ReportDesigner {
        /// <summary>
        /// After base initialization, replaces the host's ITypeDescriptorFilterService with a
        /// wrapper around the previous one. It throws if no IDesignerHost is available, and the old
        /// service is removed before the add so the two registrations of the same type do not
        /// collide.
        /// </summary>
        public override void Initialize(IComponent component) {
            base.Initialize(component);
            System.ComponentModel.Design.IDesignerHost currentDesignerHost = (System.ComponentModel.Design.IDesignerHost)GetService(
                typeof(System.ComponentModel.Design.IDesignerHost));
            if (currentDesignerHost == null) throw new Exception(string.Format("Could not obtain {0} interface.", typeof(
                System.ComponentModel.Design.IDesignerHost).Name));
            System.ComponentModel.Design.ITypeDescriptorFilterService filterService = (System.ComponentModel.Design.ITypeDescriptorFilterService)
                currentDesignerHost.GetService(typeof(System.ComponentModel.Design.ITypeDescriptorFilterService));
            currentDesignerHost.RemoveService(typeof(System.ComponentModel.Design.ITypeDescriptorFilterService));
            currentDesignerHost.AddService(typeof(System.ComponentModel.Design.ITypeDescriptorFilterService), new XpoReportDesignerFilterService(
                filterService));
        }
        /// <summary>
        /// Strips six data-binding properties from what the designer exposes after the base
        /// filtering has run.
        /// </summary>
        protected override void PreFilterProperties(System.Collections.IDictionary properties) {
            base.PreFilterProperties(properties);
            properties.Remove("DataAdapter");
            properties.Remove("DataMember");
            properties.Remove("DataSource");
            properties.Remove("DataSourceSchema");
            properties.Remove("XmlDataPath");
            properties.Remove("DataSourceClassInfo");
        }
    }
}
