namespace DevExpress.DemoData.Utils {
    public enum DemoOfflineAvailability { Full, Partial, None }
    public enum DemoOnlineAvailability { Full, Partial, None }
    public enum DemoStatus { None, New, Updated }
}
