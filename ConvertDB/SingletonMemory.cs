using System;

namespace ConvertDB.Common
{
    /// <summary>
    /// Thông tin dùng chung của chương trình: phiên bản, tiêu đề, tình trạng đăng ký
    /// </summary>
    public class SingletonMemory
    {
        static SingletonMemory instance;

        public static SingletonMemory GetInstance()
        {
            if (instance == null) instance = new SingletonMemory();
            return instance;
        }

        public string Version
        {
            get { return "1.1"; }
        }

        public string AppTitle
        {
            get { return "Viet-font converter for database " + Version; }
        }

        /// <summary>
        /// No registration key exists, so the program is never registered (free version).
        /// </summary>
        public bool IsRegistered
        {
            get { return false; }
        }
    }
}
