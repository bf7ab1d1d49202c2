' Тесты открывают окна и вводят текст с клавиатуры на одном дисплее: по одному, чтобы окна не перехватывали ввод друг у друга.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
