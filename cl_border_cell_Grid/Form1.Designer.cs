using Microsoft.VisualBasic;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Mask;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;

namespace cl_border_cell_Grid
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class Form1 : Form
    {
        [DebuggerNonUserCode]
        public Form1()
        {
            __ENCAddToList(this);
            InitializeComponent();
        }

        [DebuggerNonUserCode]
        private static void __ENCAddToList(object value)
        {
            var rwList = __ENCList;
            lock (rwList)
            {
                if (rwList.Count == rwList.Capacity)
                {
                    int i = 0;
                    int count = rwList.Count - 1;
                    for (int j = 0; j <= count; j++)
                    {
                        var wr = rwList[j];
                        if (wr.IsAlive)
                        {
                            if (j != i)
                                rwList[i] = rwList[j];
                            i += 1;
                        }
                    }
                    rwList.RemoveRange(i, rwList.Count - i);
                    rwList.Capacity = rwList.Count;
                }
                rwList.Add(new WeakReference(RuntimeHelpers.GetObjectValue(value)));
            }
        }

        // Form ghi đè dispose để dọn dẹp danh sách thành phần.
        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Bắt buộc bởi Trình thiết kế Windows Form
        private IContainer components;

        private static List<WeakReference> __ENCList = new List<WeakReference>();

        // LƯU Ý: Thủ tục sau là bắt buộc đối với Trình thiết kế Windows Form
        // Có thể được sửa đổi bằng cách sử dụng Trình thiết kế Windows Form.  
        // Đừng sửa đổi nó bằng cách sử dụng trình chỉnh sửa mã.
        [DebuggerStepThrough]
        private void InitializeComponent()
        {
            GridControl2 = new GridControl();
            GridView2 = new GridView();
            SimpleButton1 = new SimpleButton();
            ((System.ComponentModel.ISupportInitialize)GridControl2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)GridView2).BeginInit();
            SuspendLayout();
            // 
            // GridControl2
            // 
            GridControl2.Location = new System.Drawing.Point(104, 56);
            GridControl2.MainView = GridView2;
            GridControl2.Name = "GridControl2";
            GridControl2.Size = new System.Drawing.Size(113, 200);
            GridControl2.TabIndex = 0;
            GridControl2.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { GridView2 });
            // 
            // GridView2
            // 
            GridView2.GridControl = GridControl2;
            GridView2.Name = "GridView2";
            // 
            // SimpleButton1
            // 
            SimpleButton1.Location = new System.Drawing.Point(26, 88);
            SimpleButton1.Name = "SimpleButton1";
            SimpleButton1.Size = new System.Drawing.Size(75, 23);
            SimpleButton1.TabIndex = 1;
            SimpleButton1.Text = "SimpleButton1";
            // 
            // Form1
            // 
            ClientSize = new System.Drawing.Size(284, 262);
            Controls.Add(SimpleButton1);
            Controls.Add(GridControl2);
            Name = "Form1";
            ((System.ComponentModel.ISupportInitialize)GridControl2).EndInit();
            ((System.ComponentModel.ISupportInitialize)GridView2).EndInit();
            ResumeLayout(false);
        }

        internal virtual GridControl GridControl1 { [DebuggerNonUserCode] get; [MethodImpl(MethodImplOptions.Synchronized)] [DebuggerNonUserCode] set; }

        internal virtual GridView GridView1 { [DebuggerNonUserCode] get; [MethodImpl(MethodImplOptions.Synchronized)] [DebuggerNonUserCode] set; }

        internal virtual GridControl GridControl2 { [DebuggerNonUserCode] get; [MethodImpl(MethodImplOptions.Synchronized)] [DebuggerNonUserCode] set; }

        internal virtual GridView GridView2 { [DebuggerNonUserCode] get; [MethodImpl(MethodImplOptions.Synchronized)] [DebuggerNonUserCode] set; }

        internal virtual SimpleButton SimpleButton1 { [DebuggerNonUserCode] get; [MethodImpl(MethodImplOptions.Synchronized)] [DebuggerNonUserCode] set; }
    }
}
