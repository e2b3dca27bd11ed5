<?xml version="1.0" encoding="utf-8"?>
<!-- Placeholder style library: the sample lists and loads it; it holds no styles. -->
<styleLibrary />
